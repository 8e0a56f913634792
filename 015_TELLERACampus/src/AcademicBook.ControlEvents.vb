' Handles the events of the academic booking view, a user control with pickers for date, scenario,
' subjects, building, time zone and domain, a list of room labels, a body of booking labels, a
' splitter and two timers. Picker changes rebuild the view through ClearBook, FillRooms,
' ResetBook, SetDate and FillBookings. Room clicks select a room and load its bookings, and
' booking labels handle highlighting and tooltips. State shared across handlers includes
' lblHighlightedRoom, lblBooking, objToolTip, blnSwapping, blnRedrawRooms, intTimeZone,
' intBuildingID and dteStartDate. Most rebuilding handlers call GetAutoScrollPosition before the
' work and SetAutoScrollPosition after it, so the scroll offset survives the reload.
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Data
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Constants
Imports TELLERA.Configuration

Partial Public Class AcademicBook
    Inherits System.Windows.Forms.UserControl

#Region " Class Level Variables "

#End Region

    ''' <summary>
    ''' Moving over the empty body, rather than over a booking label, hides any open booking
    ''' tooltip. The check is needed because objToolTip is only created in Load, and only when a
    ''' user is present.
    ''' </summary>
    Private Sub pnlBookingsBody_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlBookingsBody.MouseMove
        If Not objToolTip Is Nothing Then
            objToolTip.HideToolTip()
        End If
    End Sub

    ''' <summary>
    ''' One handler serves three panels. The scroll layout is recalculated only when the form has no
    ''' MDI parent or is the active MDI child, so windows in the background skip the work on every
    ''' repaint.
    ''' </summary>
    Private Sub pnlBookingsBody_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlBookingsBody.Paint, pnlBookingsHeader.Paint, pnlRoomsBodyBase.Paint
        If Me.ParentForm.MdiParent Is Nothing OrElse Me.ParentForm Is Me.ParentForm.MdiParent.ActiveMdiChild Then
            AdjustAutoScroll()
        End If
    End Sub

    ''' <summary>
    ''' A Static local keeps its value between calls. If ResetBook makes mdtDate or mcbScenario
    ''' raise Updated again, the nested call sees the flag set and returns instead of recursing.
    ''' Both controls share this one flag because they share the method.
    ''' </summary>
    Private Sub mdtDate_Updated() Handles mdtDate.Updated, mcbScenario.Updated
        Static blnReDraw As Boolean
        If blnReDraw = False Then
            blnReDraw = True
            ResetBook()
            blnReDraw = False
        End If
    End Sub

    ''' <summary>
    ''' This guard works like the one in mdtDate_Updated but uses its own Static flag. Setting
    ''' blnRedrawRooms before ClearBook and ResetBook makes the room list be rebuilt, not only the
    ''' bookings.
    ''' </summary>
    Private Sub mcbSubjects_Updated() Handles mcbSubjects.Updated
        Static blnReDraw As Boolean
        If blnReDraw = False Then
            blnReDraw = True
            blnRedrawRooms = True
            ClearBook()
            ResetBook()
            blnReDraw = False
        End If
    End Sub

    ''' <summary>
    ''' This is a one-shot timer, disabled first so it does not tick again. DoEvents lets pending
    ''' paint and layout messages run before the scroll position is read and focus is moved to the
    ''' bookings panel.
    ''' </summary>
    Private Sub tmrBookFocus_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrBookFocus.Tick
        Try
            tmrBookFocus.Enabled = False
            Application.DoEvents()
            GetAutoScrollPosition()
            Me.ActiveControl = pnlBookingsBodyBase
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub mcbBuilding_Updated() Handles mcbBuilding.Updated
        GetAutoScrollPosition() ' save autoscroll position
        pnlBookingsBodyBase.Focus()
        ' The rebuild runs only when the chosen building differs from intBuildingID. Picking the
        ' same building again only moves focus and restores the scroll position.
        If Not intBuildingID = mcbBuilding.SelectedValue Then
            SetTimeZone()
            ClearBook()
            FillRooms()
        End If
        SetAutoScrollPosition() ' return autoscroll position
    End Sub

    ''' <summary>
    ''' While the splitter is dragged, the first column of grdRoomsTemp is kept two pixels wider
    ''' than pnlRoomsBody. For example, a panel width of 150 gives a column width of 152. The
    ''' DataSource check means TableStyles(0) is only indexed once the grid is bound.
    ''' </summary>
    Private Sub splBook_SplitterMoving(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles splBook.SplitterMoving
        Try
            If Not grdRoomsTemp.DataSource Is Nothing Then
                If Not grdRoomsTemp.TableStyles(0).GridColumnStyles(0).Width = pnlRoomsBody.Width + 2 Then
                    grdRoomsTemp.TableStyles(0).GridColumnStyles(0).Width = pnlRoomsBody.Width + 2
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub splBook_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles splBook.SplitterMoved
        Try
            ' The new position is stored in the user's preferences only for moves made by the
            ' user. The auto-size flag is cleared after every move, so only the single move
            ' triggered by DoubleClick is left unsaved.
            If blnSplitterHAutoSize = False Then
                TELLERAUser.AcademicBookSplitterHPosition = splBook.SplitPosition
            End If
            blnSplitterHAutoSize = False
            If Not grdRoomsTemp.DataSource Is Nothing Then
                If Not grdRoomsTemp.TableStyles(0).GridColumnStyles(0).Width = pnlRoomsBody.Width + 2 Then
                    grdRoomsTemp.TableStyles(0).GridColumnStyles(0).Width = pnlRoomsBody.Width + 2
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub splBook_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles splBook.DoubleClick
        Try
            ' The flag must be set before SplitPosition is assigned, because that assignment
            ' raises SplitterMoved, which reads the flag. The stored preference is reset to 0 and
            ' the splitter goes to the auto-size position.
            blnSplitterHAutoSize = True
            TELLERAUser.AcademicBookSplitterHPosition = 0
            splBook.SplitPosition = intAutoSizeSplitterHPosition
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub mnuToday_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuToday.Click
        Try
            mdtDate.DateSelected = TELLERA.Common.Functions.GetTodayOffSet()
            ' Nothing is reloaded when the view already starts on today's offset date. Otherwise
            ' the date is set, bookings are reloaded for the selected room if there is one, and
            ' focus returns to the body.
            If Not dteStartDate = mdtDate.DateSelected Then
                GetAutoScrollPosition()
                SetDate()
                If Not lblHighlightedRoom Is Nothing Then
                    FillBookings(lblHighlightedRoom)
                End If
                pnlBookingsBodyBase.Focus()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves six menu items, and the sender's identity picks the step. Week steps are
    ''' plus or minus seven days. Month steps use DateAdd, which clamps to the month's last day, so
    ''' Next Month from 31 January lands on 28 or 29 February.
    ''' </summary>
    Private Sub mnuNavigate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuNextDay.Click, mnuNextWeek.Click, mnuNextMonth.Click, mnuPreviousDay.Click, mnuPreviousWeek.Click, mnuPreviousMonth.Click
        Try
            GetAutoScrollPosition()
            If sender Is mnuPreviousDay Then
                mdtDate.DateSelected = DateAdd(DateInterval.Day, -1, mdtDate.DateSelected)
            End If
            If sender Is mnuPreviousWeek Then
                mdtDate.DateSelected = DateAdd(DateInterval.Day, -7, mdtDate.DateSelected)
            End If
            If sender Is mnuPreviousMonth Then
                mdtDate.DateSelected = DateAdd(DateInterval.Month, -1, mdtDate.DateSelected)
            End If
            If sender Is mnuNextDay Then
                mdtDate.DateSelected = DateAdd(DateInterval.Day, 1, mdtDate.DateSelected)
            End If
            If sender Is mnuNextWeek Then
                mdtDate.DateSelected = DateAdd(DateInterval.Day, 7, mdtDate.DateSelected)
            End If
            If sender Is mnuNextMonth Then
                mdtDate.DateSelected = DateAdd(DateInterval.Month, 1, mdtDate.DateSelected)
            End If
            SetDate()
            FillRooms()
            ' Rooms are always refilled. Bookings are loaded only when a room is selected, and
            ' otherwise only the holiday marks are refreshed.
            If Not lblHighlightedRoom Is Nothing Then
                FillBookings(lblHighlightedRoom)
            Else
                SetHolidays()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub lblRoom_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim lblRoom As BookRoomLabel
        ' Hover colouring is skipped while the form is not the active MDI child.
        If Me.ParentForm.MdiParent Is Nothing OrElse Me.ParentForm Is Me.ParentForm.MdiParent.ActiveMdiChild Then
            'Change forecolor and background color
            lblRoom = DirectCast(sender, BookRoomLabel)
            ' The selected room and any label linked to it keep their selection colour, so
            ' hovering over them does not paint the hover colour on top.
            If Not lblHighlightedRoom Is sender AndAlso lblRoom.AssociatedLabels.Contains(lblHighlightedRoom) = False Then
                lblRoom.ForeColor = SystemColors.HighlightText
                lblRoom.BackColor = SystemColors.Highlight
                For Each lblAssociatedRoomLabel As Control In lblRoom.AssociatedLabels
                    lblAssociatedRoomLabel.ForeColor = lblRoom.ForeColor
                    lblAssociatedRoomLabel.BackColor = lblRoom.BackColor
                Next
            End If
        End If
    End Sub

    Private Sub lblRoom_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim lblRoom As BookRoomLabel = DirectCast(sender, BookRoomLabel)
        ' This restores the normal colours after a hover, with the same exception for the selected
        ' room as MouseMove. The loop casts each linked label to BookRoomLabel to read its own
        ' InitialForeColor, so linked labels must be of that type here.
        If Not lblHighlightedRoom Is sender AndAlso lblRoom.AssociatedLabels.Contains(lblHighlightedRoom) = False Then
            lblRoom.ForeColor = lblRoom.InitialForeColor
            lblRoom.BackColor = SystemColors.Control
            For Each lblAssociatedRoomLabel As BookRoomLabel In lblRoom.AssociatedLabels
                lblAssociatedRoomLabel.ForeColor = lblAssociatedRoomLabel.InitialForeColor
                lblAssociatedRoomLabel.BackColor = lblRoom.BackColor
            Next
        End If
    End Sub

    Private Sub lblRoom_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Static blnSelecting As Boolean

        ' The Static flag ignores a second MouseDown that arrives while one is still being
        ' handled. The whole selection is also skipped while blnFillingBook is set.
        If blnSelecting = False Then
            blnSelecting = True
            If blnFillingBook = False Then

                ' On the first selection there is no previous room, so a new label stands in to
                ' give the un-highlighting code below an object to act on.
                If lblHighlightedRoom Is Nothing Then
                    lblHighlightedRoom = New BookRoomLabel
                End If

                'change back color of previously highlighted room
                If Not lblHighlightedRoom Is sender Then
                    lblHighlightedRoom.ForeColor = lblHighlightedRoom.InitialForeColor
                    lblHighlightedRoom.BackColor = SystemColors.Control
                    For Each lblCurrentRoomLabel As BookRoomLabel In lblHighlightedRoom.AssociatedLabels
                        lblCurrentRoomLabel.ForeColor = lblCurrentRoomLabel.InitialForeColor
                        lblCurrentRoomLabel.BackColor = SystemColors.Control
                    Next
                End If

                ' The RoomID is kept separately in intHighlightedRoomID alongside the label
                ' reference.
                lblHighlightedRoom = DirectCast(sender, BookRoomLabel)
                lblHighlightedRoom.ForeColor = RoomTextHighlightColor
                lblHighlightedRoom.BackColor = RoomHighlightColor
                intHighlightedRoomID = lblHighlightedRoom.RoomID

                'change color of associated labels
                For Each lblCurrentRoomLabel As Control In lblHighlightedRoom.AssociatedLabels
                    lblCurrentRoomLabel.ForeColor = RoomTextHighlightColor
                    lblCurrentRoomLabel.BackColor = RoomHighlightColor
                Next

                'Foreach currently selected room, display it in the title
                If rdoRoom.Checked = True Then

                    ' Check the code first, if there is no code, use the first associated label that has one.
                    Dim lblTitleRoom As BookRoomLabel = lblHighlightedRoom
                    ' In room mode the title shows the text of a label that has a room code.
                    ' Example: the clicked label has an empty RoomCode, linked label A is empty
                    ' and linked label B has "101", so the title uses B's text.
                    If lblTitleRoom.RoomCode = String.Empty Then
                        For Each lblAssociatedRoomLabel As BookRoomLabel In lblHighlightedRoom.AssociatedLabels
                            If Not lblAssociatedRoomLabel.RoomCode = String.Empty Then
                                lblTitleRoom = lblAssociatedRoomLabel
                                Exit For
                            End If
                        Next
                    End If
                    lblSelectedRoom.Text = TELLERASettings.RoomTitleSingular & ": " & lblTitleRoom.Text.Trim

                ElseIf rdoInstructor.Checked = True Then
                    lblSelectedRoom.Text = "Instructor: " & lblHighlightedRoom.Text.Trim
                End If
                ' intTimeZone holds the zone used for loading bookings. mcbTimeZone_Updated
                ' compares against it to decide whether a reload is needed.
                mcbTimeZone.SelectedValue = lblHighlightedRoom.TimeZoneID
                intTimeZone = lblHighlightedRoom.TimeZoneID
                FillBookings(lblHighlightedRoom)

                ' A right click selects the room and loads its bookings like a left click, then
                ' also opens the room view.
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    ViewRoom(lblHighlightedRoom.RoomID)
                End If

            End If
            blnSelecting = False
        End If

    End Sub

    Private Sub AcademicBook_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
        ' Leaving the control saves the scroll position and the preferences, then disables the
        ' splitter.
        GetAutoScrollPosition() ' save autoscroll position
        SavePreferences()
        splBook.Enabled = False
    End Sub

    Private Sub AcademicBook_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The tooltip is only created when a user is present. Booking handlers such as
        ' lblBooking_MouseDown use objToolTip without a null check, so they depend on this having
        ' run.
        If Not TELLERAUser Is Nothing Then
            objToolTip = New Reservations.BookToolTip
            objToolTip.Visible = False
            objToolTip.AcademicBook = True
            mdtDate.DateFormat = TELLERAUser.FormatDateShortPlusDay
        End If
    End Sub

    Private Sub lblBooking_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        GetAutoScrollPosition()
        ' The pressed label is stored in the shared lblBooking field, which the body panel's
        ' MouseDown later uses to switch the highlight off. HighlightOn receives the current
        ' swapping state.
        lblBooking = DirectCast(sender, BookLabel)
        lblBooking.HighlightOn(blnSwapping)
        objToolTip.HideToolTip()
        If blnSwapping = False Then
            Dim blnAllowDrop As Boolean
            If TELLERAUser.SecurityAccess(SecurityProcess.Bookings) = True AndAlso lblBooking.StatusAccess = True AndAlso lblBooking.RoomAccess = True AndAlso lblBooking.PAMID = String.Empty _
                AndAlso Functions.DateIsLocked(lblBooking.StartDateTime) = False AndAlso lblBooking.Invoiced = False Then
                blnAllowDrop = Not lblBooking.RoomComponent
            Else
                blnAllowDrop = False
            End If
        End If
    End Sub

    Private Sub lblBooking_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Try
            If Not lblBooking Is Nothing Then
                ' On release, room components and bookings on locked dates lose their highlight
                ' straight away. Other bookings stay highlighted until the empty body panel is
                ' clicked.
                If lblBooking.RoomComponent = True OrElse Functions.DateIsLocked(lblBooking.StartDateTime) = True Then
                    lblBooking.HighlightOff()
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub lblBooking_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If Me.ParentForm.MdiParent Is Nothing OrElse Me.ParentForm Is Me.ParentForm.MdiParent.ActiveMdiChild Then
            Try
                ' On every move the label's properties are refreshed before the tooltip is
                ' positioned, so the tooltip shows current values.
                DirectCast(sender, BookLabel).SetProperties()
                SetBookingToolTip(DirectCast(sender, BookLabel), e)
            Catch ex As Exception
                ErrorHandler(ex)
            End Try
        End If
    End Sub

    Private Sub lblBooking_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim lblBooking As Control = DirectCast(sender, Control)
        Try
            Cursor = Cursors.Default
            Dim blnInside As Boolean = False
            ' MousePosition is in screen coordinates. PointToScreen(Location) treats Location as a
            ' point inside the label, so it returns the label's screen origin plus Left and Top,
            ' and adding Left and Top to the mouse balances that. Example: a label at screen x 500
            ' with Left 100 and Width 80 gives 600. A mouse at 540 gives 640, which lies between
            ' 600 and 678, so the pointer counts as inside.
            If MousePosition.X + lblBooking.Left >= lblBooking.PointToScreen(lblBooking.Location).X Then 'This is the case that we dragged from inside right edge
                If MousePosition.X + lblBooking.Left <= lblBooking.PointToScreen(lblBooking.Location).X + lblBooking.Width - 2 Then 'This is the case that we dragged from inside left edge
                    If MousePosition.Y + lblBooking.Top >= lblBooking.PointToScreen(lblBooking.Location).Y Then 'This is the case that we dragged from inside bottom
                        If MousePosition.Y + lblBooking.Top <= lblBooking.PointToScreen(lblBooking.Location).Y + lblBooking.Height - 2 Then 'This is the case that we dragged from inside top
                            ' While the pointer is still over the label, for example when the
                            ' tooltip has covered it, the tooltip gets the label's bounds and
                            ' offsets and is redrawn instead of hidden.
                            objToolTip.ReDraw = True
                            objToolTip.MouseLeft = lblBooking.PointToScreen(lblBooking.Location).X
                            objToolTip.MouseRight = lblBooking.PointToScreen(lblBooking.Location).X + lblBooking.Width - 2
                            objToolTip.MouseTop = lblBooking.PointToScreen(lblBooking.Location).Y
                            objToolTip.MouseBottom = lblBooking.PointToScreen(lblBooking.Location).Y + lblBooking.Height - 2
                            objToolTip.MouseXOffset = lblBooking.Left
                            objToolTip.MouseYOffset = lblBooking.Top
                            blnInside = True
                        End If
                    End If
                End If
            End If
            If Not blnInside Then
                objToolTip.HideToolTip()
            End If
            ' Clicked is reset on every leave, whether or not the tooltip was kept.
            objToolTip.Clicked = False
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Display_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim objSender As System.Windows.Forms.MenuItem = DirectCast(sender, System.Windows.Forms.MenuItem)
            ' The menu items act like radio buttons. The clicked item is checked, every sibling
            ' compared by reference is unchecked, and its text is stored in strDisplayText for
            ' SetDisplayText.
            objSender.Checked = True
            strDisplayText = objSender.Text
            For Each objDisplayText As System.Windows.Forms.MenuItem In objSender.Parent.MenuItems
                If objDisplayText IsNot objSender Then
                    objDisplayText.Checked = False
                End If
            Next

            'set grid text and update boxes
            SetDisplayText()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Open_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        OpenBooking()
    End Sub

    Private Sub tmrInitialLoad_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrInitialLoad.Tick
        Dim intBuildings As Integer
        Try
            ' This startup timer runs once. WM_SETREDRAW with wParam 1 turns drawing back on, and
            ' Invalidate(True) repaints the control and all its children.
            tmrInitialLoad.Enabled = False
            SendMessage(Handle, WM_SETREDRAW, 1, 0)
            Invalidate(True)
            intBuildings = mcbBuilding.DataSource.Count
            ' A building opens on its own only when the user has not asked to always be prompted
            ' and one of these holds: a saved building other than -1 or 0, exactly one building,
            ' or a ListAll list of two entries with view-all set. In every other case the list
            ' drops down so the user can choose.
            If TELLERAUser.AcademicBookStartupAlwaysPrompt = False AndAlso _
                ((Not TELLERAUser.AcademicBookBuildingID = -1 AndAlso Not TELLERAUser.AcademicBookBuildingID = 0) OrElse intBuildings = 1 OrElse _
                (mcbBuilding.BuildingViewType = BuildingViewType.ListAll AndAlso intBuildings = 2 AndAlso TELLERAUser.AcademicBookViewAllBuildings = True)) Then
                ' With two entries and view-all set, index 1 is chosen, and with a single entry,
                ' index 0 is chosen. Otherwise the existing selection stays, and rooms are filled
                ' only if something is selected.
                If intBuildings = 2 AndAlso TELLERAUser.AcademicBookViewAllBuildings = True Then
                    mcbBuilding.SelectedIndex = 1
                End If
                If intBuildings = 1 Then
                    mcbBuilding.SelectedIndex = 0
                End If
                If Not mcbBuilding.SelectedValue Is Nothing Then
                    FillRooms()
                End If
            Else
                mcbBuilding.DroppedDown = True
            End If
            FocusOnBook()
            ' The radio handlers are attached only after the initial selection, so changes made
            ' during startup do not run rdoRoom_CheckedChanged.
            AddHandler rdoRoom.CheckedChanged, AddressOf rdoRoom_CheckedChanged
            AddHandler rdoInstructor.CheckedChanged, AddressOf rdoRoom_CheckedChanged
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub mcbTimeZone_Updated() Handles mcbTimeZone.Updated
        GetAutoScrollPosition() ' save autoscroll position
        pnlBookingsBody.Focus()
        ' Bookings are reloaded only when the picked zone differs from intTimeZone and a room is
        ' selected. The new value is stored first so the reload uses it.
        If intTimeZone <> mcbTimeZone.SelectedValue Then
            intTimeZone = CType(mcbTimeZone.SelectedValue, Integer)
            If Not lblHighlightedRoom Is Nothing Then
                FillBookings(lblHighlightedRoom)
            End If
        End If
        SetAutoScrollPosition() ' return autoscroll position
    End Sub

    Private Sub mnuRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuRefresh.Click
        RefreshBook()
    End Sub

#Region "College Calendar"

    Private Sub lblDay1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDay1.Click, lblDay2.Click, lblDay3.Click, lblDay4.Click, lblDay5.Click, lblDay6.Click, lblDay7.Click
        Dim intDayOffset As Integer
        Try
            ' Only day labels coloured green respond to a click. lblDay1 to lblDay7 map to offsets
            ' 0 to 6 from dteStartDate, so lblDay3 opens the holidays for dteStartDate plus 2
            ' days.
            If DirectCast(sender, TELLERA.Common.Controls.Label).BackColor = Color.Green Then
                If sender Is lblDay1 Then
                    intDayOffset = 0
                ElseIf sender Is lblDay2 Then
                    intDayOffset = 1
                ElseIf sender Is lblDay3 Then
                    intDayOffset = 2
                ElseIf sender Is lblDay4 Then
                    intDayOffset = 3
                ElseIf sender Is lblDay5 Then
                    intDayOffset = 4
                ElseIf sender Is lblDay6 Then
                    intDayOffset = 5
                ElseIf sender Is lblDay7 Then
                    intDayOffset = 6
                End If
                ViewHolidays(dteStartDate.AddDays(intDayOffset))
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

    Private Sub pnlBookingsBody_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlBookingsBody.MouseDown
        ' Clicking the empty body clears the highlight of the last pressed booking and of its
        ' paired label, either an event's setup and teardown label or that label's booking, so
        ' both parts go dark together. Swapping mode also ends.
        If lblBooking IsNot Nothing Then
            lblBooking.HighlightOff()
            If TypeOf lblBooking Is BookEventLabel AndAlso DirectCast(lblBooking, BookEventLabel).SetupTeardownLabel IsNot Nothing Then
                DirectCast(DirectCast(lblBooking, BookEventLabel).SetupTeardownLabel, BookLabel).HighlightOff()
            End If
            If TypeOf lblBooking Is BookSetupTeardownLabel Then
                DirectCast(DirectCast(lblBooking, BookSetupTeardownLabel).BookingLabel, BookLabel).HighlightOff()
            End If
        End If
        blnSwapping = False
    End Sub

    Private Sub pnlBookingsBody_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlBookingsBody.MouseUp
        If lblBooking IsNot Nothing Then
            If lblBooking.NewBooking Then

            End If
        End If
    End Sub

    Private Sub mnuOptions_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuOptions.Click
        Dim frmOptions As frmBookOptions
        Dim intSelectedBuildingID As Integer
        Dim intBuildings As BuildingViewType
        Try
            frmOptions = New frmBookOptions
            ' The options dialog is owned by the MDI parent. Everything below runs only when the
            ' user confirms with OK.
            If frmOptions.ShowDialog(Me.ParentForm.MdiParent) = System.Windows.Forms.DialogResult.OK Then

                ' The building list is rebuilt with the current view type, and the previous
                ' building is then reselected by its value.
                intSelectedBuildingID = CType(mcbBuilding.SelectedValue, Integer)
                intBuildings = mcbBuilding.BuildingViewType
                SetBuildings(intBuildings)

                mcbBuilding.SelectedValue = intSelectedBuildingID
                ' With no building chosen (-1) and view-all off, the selection is cleared, the
                ' rooms panel collapses to zero height and the list drops down to prompt. Drawing
                ' is then turned back on and the control repainted.
                If intBuildingID = -1 AndAlso TELLERAUser.AcademicBookViewAllBuildings = False Then
                    mcbBuilding.SelectedIndex = -1

                    blnRedrawRooms = True
                    ClearBook()
                    FillRooms()
                    pnlRoomsBody.Height = 0
                    mcbBuilding.DroppedDown = True
                    SendMessage(Handle, WM_SETREDRAW, 1, 0)
                    Invalidate(True)
                Else
                    GetAutoScrollPosition() ' save autoscroll position
                    SetStartHour()
                    SetTimeZone()
                    blnRedrawRooms = True
                    ' dteStartDate is cleared before SetDate, then rooms, holidays and scroll
                    ' position are rebuilt with the new start hour and time zone.
                    dteStartDate = Nothing
                    SetDate()
                    ClearBook()
                    FillRooms()
                    SetHolidays()
                    SetAutoScrollPosition() ' return autoscroll position
                End If

                ' The saved display-text choice is mapped to its label. Any other enum value
                ' leaves strDisplayText unchanged.
                Select Case TELLERAUser.AcademicBookDisplayText
                    Case BookDisplayText.Description
                        strDisplayText = "Event Name/Course"
                    Case BookDisplayText.SetupType
                        strDisplayText = "Setup Type"
                    Case BookDisplayText.SubjectCourse
                        strDisplayText = TELLERASettings.GroupTitleSingular & "/Instructor"
                End Select

            End If
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            ' The dialog is disposed whether or not an error occurred.
            If frmOptions IsNot Nothing Then
                frmOptions.Dispose()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' A new domain resets the whole view. The selected room is forgotten, terms and buildings are
    ''' reloaded, the first building is chosen, the building and scenario IDs go to 0 and the
    ''' scenario title to SISTitle, and rooms are filled. The domain is saved as the user's default
    ''' only after all of this has succeeded.
    ''' </summary>
    Private Sub mcbDomain_Updated() Handles mcbDomain.Updated
        Try
            GetAutoScrollPosition() ' save autoscroll position
            pnlBookingsBodyBase.Focus()
            ClearBook()
            lblHighlightedRoom = Nothing
            intHighlightedRoomID = Nothing
            SetTerms()
            SetBuildings(TELLERAUser.AcademicBookViewType)
            mcbBuilding.SelectedIndex = 0
            SetTimeZone()
            intBuildingID = 0
            intScenarioID = 0
            strScenario = TELLERASettings.SISTitle
            FillRooms()
            SetAutoScrollPosition() ' return autoscroll position
            TELLERAUser.DefaultDomainID = CType(mcbDomain.SelectedValue, Integer)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

End Class
