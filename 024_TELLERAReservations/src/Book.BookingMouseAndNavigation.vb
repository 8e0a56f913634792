' Handles mouse, menu and selector events for the Book control, a grid of booking labels on
' scrolling panels. Moving the mouse over a booking label decides whether a left-button drag moves
' the booking or resizes its start or end edge. That choice and the pointer position go into class
' fields, and the tmrMoveBooking tick calls MoveBooking with no arguments. Date, view, building,
' time zone and navigation changes usually save the scroll position with GetAutoScrollPosition,
' call FillBook and then call SetAutoScrollPosition. Clicking the empty panel in Day view starts a
' new booking label, and releasing the mouse either discards it or opens the reservation wizard.
Imports System.Data.SqlClient
Imports TELLERA.Reports
Imports System
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Imports TELLERA.Kernel
Imports MenuItem = System.Windows.Forms.MenuItem

Partial Public Class Book
    Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' Re-entry flag for mdtDate_Updated. No other code here reads or writes it.
    ''' </summary>
    Private blnUpdatingDate As Boolean

#Region " Code from Form Designer "

    ''' <summary>
    ''' Labels that pass every access check can be moved or resized at either edge. Labels that fail
    ''' those checks but have EndTimeExtendable can only be resized at the end edge, and only in
    ''' view 0. All other labels only get a tooltip. Every call on sender is late-bound because
    ''' sender is typed Object.
    ''' </summary>
    Private Sub lblBooking_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim blnDone As Boolean
        ' verify the form is active
        If Me.ParentForm.MdiParent Is Nothing OrElse Me.ParentForm Is Me.ParentForm.MdiParent.ActiveMdiChild Then
            Try
                ' Runs before any of the label's flags below are read.
                CType(sender, TELLERA.Common.Controls.BookLabel).SetProperties()
                ' A booking can be moved only if it is enabled, editable, not a room component,
                ' not on a locked start date, not invoiced, and not a cross-listed child
                ' (ParentCrossListBookingID must be 0).
                If Not CType(sender, TELLERA.Common.Controls.BookLabel).Disabled AndAlso Not CType(sender, TELLERA.Common.Controls.BookLabel).RoomComponent AndAlso CType(sender, TELLERA.Common.Controls.BookLabel).RoomAccess AndAlso CType(sender, TELLERA.Common.Controls.BookLabel).StatusAccess AndAlso Not Functions.DateIsLocked(CType(sender, TELLERA.Common.Controls.BookLabel).StartDateTime) AndAlso Not CType(sender, TELLERA.Common.Controls.BookLabel).Invoiced AndAlso CType(sender, TELLERA.Common.Controls.BookLabel).ParentCrossListBookingID = 0 Then
                    ' Control.MouseButtons reads the live button state, so a drag is detected here
                    ' during movement rather than in a MouseDown handler.
                    If Control.MouseButtons = MouseButtons.Left Then ' The left mouse button is down
                        ' Cursor.Current is compared by ToString. If hovering near an edge has
                        ' already set SizeWE, the drag resizes; otherwise it moves. For example,
                        ' hovering at e.X = 3 sets SizeWE, and pressing the button there then
                        ' takes the resize branch.
                        If sender.Cursor.Current.ToString <> Cursors.SizeWE.ToString Then            ' if currently not sizing
                            sender.Cursor.Current = Cursors.SizeAll
                            ' e.Y is relative to the label, so a negative value means the pointer
                            ' is above it and a value over Height means it is below.
                            blnMovingBookingUp = e.Y < 0
                            blnMovingBookingDown = CType(e.Y > sender.Height, Boolean)
                        ElseIf intView = 0 AndAlso Not CType(sender, TELLERA.Common.Controls.BookLabel).MultiLocationPAMNoAccess Then
                            sender.Cursor.Current = Cursors.SizeWE
                            ' The resized edge is chosen once per drag and stays latched until the
                            ' flags are cleared. On a label 100 wide, pressing at e.X = 3 picks
                            ' the start edge, and any e.X over 5 picks the end edge.
                            If Not blnSizingWEStartTime And Not blnSizingWEEndTime Then
                                If e.X <= 5 OrElse blnSizingWEStartTime Then
                                    blnSizingWEStartTime = True
                                    blnSizingWEEndTime = False
                                Else
                                    blnSizingWEEndTime = True
                                    blnSizingWEStartTime = False
                                End If
                            End If
                        End If
                        ' Converts the pointer to the parent panel's coordinates. For example,
                        ' with Left = 200 and e.X = -15 the result is 185. That is below Left, so
                        ' blnMovingStartTimeLeft becomes True while the start edge is being sized.
                        intBookingMouseX = CInt(sender.Left + e.X)
                        intBookingMouseY = CInt(sender.Top + e.Y)
                        blnMovingStartTimeLeft = intBookingMouseX < CType(sender, TELLERA.Common.Controls.BookLabel).Left AndAlso blnSizingWEStartTime
                        blnMovingStartTimeRight = intBookingMouseX > CType(sender, TELLERA.Common.Controls.BookLabel).Left AndAlso blnSizingWEStartTime
                        ' The end-edge direction flags compare against the right edge, Left +
                        ' Width, and do not depend on the sizing flags.
                        blnMovingEndTimeLeft = intBookingMouseX < CType(sender, TELLERA.Common.Controls.BookLabel).Left + CType(sender, TELLERA.Common.Controls.BookLabel).Width
                        blnMovingEndTimeRight = intBookingMouseX > CType(sender, TELLERA.Common.Controls.BookLabel).Left + CType(sender, TELLERA.Common.Controls.BookLabel).Width
                    Else
                        ' With no button pressed in view 0, hovering within 5 pixels of either
                        ' edge shows SizeWE. For example, with Width 100 and e.X = 97, 100 - 97 =
                        ' 3, which is within range. Both Cursor.Current and the label's Cursor are
                        ' set.
                        If intView = 0 AndAlso (e.X <= 5 OrElse CType(sender.Width - e.X <= 5, Boolean)) AndAlso Not CType(sender, TELLERA.Common.Controls.BookLabel).MultiLocationPAMNoAccess Then
                            sender.Cursor.Current = Cursors.SizeWE
                            sender.Cursor = Cursors.SizeWE
                        Else
                            sender.Cursor.Current = Cursors.Default
                            sender.Cursor = Cursors.Default
                        End If
                        ' Only the start-edge latch is cleared while hovering. The end-edge latch
                        ' is cleared outside this method.
                        blnSizingWEStartTime = False
                        ' retrieve tooltip if mouse goes to a button
                        SetBookingToolTip(CType(sender, TELLERA.Common.Controls.BookLabel), e)
                    End If
                Else
                    ' Labels that fail the move check can still extend their end time if every
                    ' access check except the move-only ones holds, including
                    ' MultiLocationPAMNoAccess being False.
                    If CType(sender, TELLERA.Common.Controls.BookLabel).EndTimeExtendable AndAlso CType(sender, TELLERA.Common.Controls.BookLabel).RoomAccess AndAlso CType(sender, TELLERA.Common.Controls.BookLabel).StatusAccess AndAlso Not Functions.DateIsLocked(CType(sender, TELLERA.Common.Controls.BookLabel).StartDateTime) AndAlso Not CType(sender, TELLERA.Common.Controls.BookLabel).Invoiced AndAlso Not CType(sender, TELLERA.Common.Controls.BookLabel).RoomComponent AndAlso CType(sender, TELLERA.Common.Controls.BookLabel).ParentCrossListBookingID = 0 AndAlso Not CType(sender, TELLERA.Common.Controls.BookLabel).MultiLocationPAMNoAccess Then
                        If Control.MouseButtons = MouseButtons.Left Then ' The left mouse button is down
                            If intView = 0 Then
                                If Not blnSizingWEStartTime And Not blnSizingWEEndTime Then
                                    If e.X <= 5 OrElse blnSizingWEStartTime Then
                                        ' Sets the Book control's own cursor, not the label's.
                                        Cursor = Cursors.Default
                                        blnSizingWEStartTime = True
                                        blnSizingWEEndTime = False
                                    ElseIf sender.Cursor.Current.ToString <> Cursors.SizeWE.ToString Then ' if we are currently not sizing booking
                                        Cursor = Cursors.Default
                                        blnDone = True ' then set the cursor to not sizing
                                    Else
                                        sender.Cursor.Current = Cursors.SizeWE
                                        blnSizingWEEndTime = True
                                        blnSizingWEStartTime = False
                                    End If
                                End If
                                If Not blnDone Then
                                    intBookingMouseX = CInt(sender.Left + e.X)
                                    intBookingMouseY = CInt(sender.Top + e.Y)
                                    blnMovingStartTimeLeft = intBookingMouseX < CType(sender, TELLERA.Common.Controls.BookLabel).Left AndAlso blnSizingWEStartTime
                                    blnMovingStartTimeRight = intBookingMouseX > CType(sender, TELLERA.Common.Controls.BookLabel).Left AndAlso blnSizingWEStartTime
                                    blnMovingEndTimeLeft = intBookingMouseX < CType(sender, TELLERA.Common.Controls.BookLabel).Left + CType(sender, TELLERA.Common.Controls.BookLabel).Width
                                    blnMovingEndTimeRight = intBookingMouseX > CType(sender, TELLERA.Common.Controls.BookLabel).Left + CType(sender, TELLERA.Common.Controls.BookLabel).Width
                                End If
                            End If
                        Else
                            ' Only the right edge shows SizeWE here, because these labels can
                            ' change only their end time.
                            If intView = 0 AndAlso CType(sender.Width - e.X <= 5, Boolean) Then
                                sender.Cursor.Current = Cursors.SizeWE
                                sender.Cursor = Cursors.SizeWE
                            Else
                                sender.Cursor.Current = Cursors.Default
                                sender.Cursor = Cursors.Default
                            End If
                            blnSizingWEStartTime = False
                            ' retrieve tooltip if mouse goes to a button
                            SetBookingToolTip(CType(sender, TELLERA.Common.Controls.BookLabel), e)
                        End If
                    Else
                        ' Labels that pass neither check get only the tooltip, with no cursor
                        ' change or drag tracking.
                        SetBookingToolTip(CType(sender, TELLERA.Common.Controls.BookLabel), e)
                    End If
                End If
            Catch exErr As Exception
                ' Errors go to Functions.ErrorHandler, so no exception escapes the mouse handler.
                Functions.ErrorHandler(exErr)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' MouseLeave can fire while the pointer is still over the label's area. The handler tests the
    ''' pointer, offset by the label's Left and Top, against the label's screen rectangle less 2
    ''' pixels. Inside that rectangle, the tooltip is kept and given its bounds and offsets for
    ''' redrawing; outside it, the tooltip is hidden. Both paths clear Clicked.
    ''' </summary>
    Private Sub lblBooking_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim ctlSender As Control
        ' declare a control object to handle the sender
        ctlSender = CType(sender, Control)
        Try
            Cursor = Cursors.Default
            ' check to see if the mouse is inside the sender
            ' after the mouse leaves
            If MousePosition.X + ctlSender.Left >= ctlSender.PointToScreen(ctlSender.Location).X Then
                If MousePosition.X + ctlSender.Left <= ctlSender.PointToScreen(ctlSender.Location).X + ctlSender.Width - 2 Then
                    If MousePosition.Y + ctlSender.Top >= ctlSender.PointToScreen(ctlSender.Location).Y Then
                        If MousePosition.Y + ctlSender.Top <= ctlSender.PointToScreen(ctlSender.Location).Y + ctlSender.Height - 2 Then
                            objToolTip.ReDraw = True
                            objToolTip.MouseLeft = ctlSender.PointToScreen(ctlSender.Location).X
                            objToolTip.MouseRight = ctlSender.PointToScreen(ctlSender.Location).X + ctlSender.Width - 2
                            objToolTip.MouseTop = ctlSender.PointToScreen(ctlSender.Location).Y
                            objToolTip.MouseBottom = ctlSender.PointToScreen(ctlSender.Location).Y + ctlSender.Height - 2
                            objToolTip.MouseXOffset = ctlSender.Left
                            objToolTip.MouseYOffset = ctlSender.Top
                            ' Skips HideToolTip so the tooltip stays up while the pointer is still
                            ' inside the bounds.
                            GoTo Ending
                        End If
                    End If
                End If
            End If
            ' hide the tooltip
            objToolTip.HideToolTip()
Ending:
            objToolTip.Clicked = False
        Catch exErr As Exception
            Functions.ErrorHandler(exErr)
        End Try
    End Sub
    ''' <summary>
    ''' Each tick calls MoveBooking. The drag state it works from is the set of class fields written
    ''' in lblBooking_MouseMove.
    ''' </summary>
    Private Sub tmrMoveBooking_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrMoveBooking.Tick
        MoveBooking()
    End Sub

    ' Handles Paint event for Rooms Panel, Body Panel, and Labels Panel
    Private Sub pnlBookingsBody_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlRoomsBody.Paint, pnlBookingsBody.Paint, pnlBookingsHeader.Paint, pnlBookingTemp.Paint
        ' Uses the same active-form test as the mouse handler, so a Book in an inactive MDI child
        ' does not adjust its scrolling on paint.
        If Me.ParentForm.MdiParent Is Nothing OrElse Me.ParentForm Is Me.ParentForm.MdiParent.ActiveMdiChild Then
            AdjustAutoScroll()
        End If
    End Sub
    Private Sub Book_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With no signed-in user the handler returns at once, and neither objToolTip nor the date
        ' format is set up.
        If Variables.TELLERAUser Is Nothing Then Return
        objToolTip = New BookToolTip
        objToolTip.Visible = False
        Me.mdtDate.DateFormat = Variables.TELLERAUser.FormatDateShortPlusDay
    End Sub
    ''' <summary>
    ''' Behaves like a radio group: the clicked item is checked and its siblings in the same parent
    ''' menu are unchecked. The book is then reset and rebuilt. The scroll position is saved here,
    ''' but SetAutoScrollPosition is not called.
    ''' </summary>
    Private Sub mnuTimeInterval_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim mnuSender As MenuItem
        Dim mnuItem As MenuItem
        Try
            mnuSender = CType(sender, MenuItem)
            mnuSender.Checked = True
            For Each mnuItem In mnuSender.Parent.MenuItems
                If Not mnuItem Is mnuSender Then
                    mnuItem.Checked = False
                End If
            Next
            blnResetBook = True
            GetAutoScrollPosition()

            InitializeBookVariables()
            FillBook()
        Catch exErr As Exception
            Functions.ErrorHandler(exErr)
        End Try
    End Sub
    Private Sub Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click
        OpenBooking()
    End Sub
    ''' <summary>
    ''' Passes a day offset: +1 or -1 for a day, +7 or -7 for a week.
    ''' </summary>
    Private Sub MoveBookingForwardBackDay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuBackwardDay.Click, mnuBackwardWeek.Click, mnuForwardWeek.Click, mnuForwardDay.Click
        If sender Is mnuForwardDay Then
            MoveBookingForwardBackDay(1)
        End If
        If sender Is mnuBackwardDay Then
            MoveBookingForwardBackDay(-1)
        End If
        If sender Is mnuForwardWeek Then
            MoveBookingForwardBackDay(7)
        End If
        If sender Is mnuBackwardWeek Then
            MoveBookingForwardBackDay(-7)
        End If
    End Sub
    Private Sub mnuRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuRefresh.Click
        RefreshBook()
    End Sub
    ''' <summary>
    ''' Moving focus to pnlBookingTemp takes it off the selector. FillBook runs only when the
    ''' selected time zone differs from intTimeZone, but the saved scroll position is restored
    ''' either way.
    ''' </summary>
    Private Sub mcbTimeZone_Updated() Handles mcbTimeZone.Updated
        GetAutoScrollPosition()

        pnlBookingTemp.Focus()
        If intTimeZone <> mcbTimeZone.SelectedValue Then
            intTimeZone = CInt(mcbTimeZone.SelectedValue)
            FillBook()
        End If
        SetAutoScrollPosition()
    End Sub
    Private Sub mdtDate_Updated() Handles mdtDate.Updated
        ' blnUpdatingDate guards against re-entry. An Updated event raised while this handler runs returns at
        ' once, so FillBook and the scroll restore run only once per change. blnUpdatingDate must be cleared on
        ' every exit, or later date changes are ignored.
        If blnUpdatingDate Then Exit Sub
        blnUpdatingDate = True
        GetAutoScrollPosition()
        pnlBookingTemp.Focus()
        ' The book is refilled only when the chosen date differs from dteStartDate.
        If dteStartDate <> mdtDate.DateSelected Then
            FillBook()
        End If
        SetAutoScrollPosition()
        blnUpdatingDate = False
    End Sub
    ''' <summary>
    ''' Changing the view sets dteEndDate from the date part of the selected date. For example, a
    ''' selection on the 10th at 14:00 gives the 11th at midnight for Day, the 16th for Week, and 30
    ''' days on for Month.
    ''' </summary>
    Private Sub mcbView_Updated() Handles mcbView.Updated
        Try
            pnlBookingTemp.Focus()
            If intView <> mcbView.SelectedValue Then
                intView = CType(mcbView.SelectedValue, BookView)
                blnResetBook = True
                Select Case intView
                    Case BookView.Day
                        dteEndDate = DateAdd(DateInterval.Day, 1, TELLERA.Common.Functions.DateOnly(mdtDate.DateSelected))
                    Case BookView.Week
                        dteEndDate = DateAdd(DateInterval.Day, 6, TELLERA.Common.Functions.DateOnly(mdtDate.DateSelected))
                    Case BookView.Month
                        dteEndDate = DateAdd(DateInterval.Day, 30, TELLERA.Common.Functions.DateOnly(mdtDate.DateSelected))
                End Select
                FillBook()
            End If
            ' Printing is enabled only in Day and Week views. This check runs even when the view
            ' did not change.
            If intView = BookView.Day OrElse intView = BookView.Week Then
                mnuPrint.Enabled = True
            Else
                mnuPrint.Enabled = False
            End If
        Catch exErr As Exception
            Functions.ErrorHandler(exErr)
        End Try
    End Sub
    ''' <summary>
    ''' The time zone is set before the refill. When rooms are filtered, ResetRoomFilter is called
    ''' instead of FillBook.
    ''' </summary>
    Private Sub mcbBuilding_Updated() Handles mcbBuilding.Updated
        GetAutoScrollPosition()
        pnlBookingTemp.Focus()
        If intBuildingID <> mcbBuilding.SelectedValue Then
            SetTimeZone()
            If blnRoomsFiltered Then
                ' Reset Room Filter
                ResetRoomFilter()
            Else
                FillBook()
            End If
        End If

        SetAutoScrollPosition()
    End Sub
    ''' <summary>
    ''' MouseDown fires before Click, so this flag is already set when mnuNavigate_Click reads it.
    ''' </summary>
    Private Sub mnuNavigate_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles mnuPreviousMonth.MouseDown, mnuNextMonth.MouseDown
        ' the right mouse button is recorded to be able to display a context menu
        ' because right mouse doesn't work on a toolbarbutton
        blnShowMonthContextMenu = CType(e.Button = MouseButtons.Right, Boolean)
    End Sub
    ''' <summary>
    ''' Each navigation item shifts mdtDate.DateSelected, and FillBook then runs once at the end.
    ''' Month steps use DateAdd, which clamps to the last valid day; for example, 31 January plus
    ''' one month gives the last day of February.
    ''' </summary>
    Private Sub mnuNavigate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuNextMonth.Click, mnuNextYear.Click, mnuPreviousMonth.Click, mnuPreviousYear.Click, mnuNextWeek.Click, mnuPreviousWeek.Click, mnuNextDay.Click, mnuPreviousDay.Click
        Try
            'get autoscroll settings
            GetAutoScrollPosition()

            If sender Is mnuPreviousDay Then
                mdtDate.DateSelected = DateAdd(DateInterval.Day, -1, mdtDate.DateSelected)
            End If
            If sender Is mnuPreviousWeek Then
                mdtDate.DateSelected = DateAdd(DateInterval.Day, -7, mdtDate.DateSelected)
            End If
            If sender Is mnuPreviousMonth Then
                ' After a right-button press, the month items show the menu built by SetMonths
                ' instead of changing the date. Both items' ContextMenu properties are cleared
                ' after it is shown.
                If blnShowMonthContextMenu Then
                    SetMonths()
                    mnuPreviousMonth.ShowContextMenu()
                    Me.mnuPreviousMonth.ContextMenu = Nothing
                    Me.mnuNextMonth.ContextMenu = Nothing
                Else
                    mdtDate.DateSelected = DateAdd(DateInterval.Month, -1, mdtDate.DateSelected)
                End If
            End If
            If sender Is mnuPreviousYear Then
                mdtDate.DateSelected = DateAdd(DateInterval.Year, -1, mdtDate.DateSelected)
            End If

            If sender Is mnuNextDay Then
                mdtDate.DateSelected = DateAdd(DateInterval.Day, 1, mdtDate.DateSelected)
            End If
            If sender Is mnuNextWeek Then
                mdtDate.DateSelected = DateAdd(DateInterval.Day, 7, mdtDate.DateSelected)
            End If
            If sender Is mnuNextMonth Then
                If blnShowMonthContextMenu Then
                    SetMonths()
                    Me.mnuNextMonth.ShowContextMenu()
                    Me.mnuPreviousMonth.ContextMenu = Nothing
                    Me.mnuNextMonth.ContextMenu = Nothing
                Else
                    mdtDate.DateSelected = DateAdd(DateInterval.Month, 1, mdtDate.DateSelected)
                End If
            End If
            If sender Is mnuNextYear Then
                mdtDate.DateSelected = DateAdd(DateInterval.Year, 1, mdtDate.DateSelected)
            End If

            FillBook()
            ' Cleared after every click so the next left click on a month item changes the date.
            blnShowMonthContextMenu = False
        Catch exErr As Exception
            Functions.ErrorHandler(exErr)
        End Try
    End Sub
    Private Sub mnuMoveToSpecificDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMoveToSpecificDate.Click
        MoveBookingSpecificDate()
    End Sub
    ''' <summary>
    ''' Clicking empty panel space first removes highlighting from the current label and its linked
    ''' label. An event label links to its setup/teardown label, and a setup/teardown label links to
    ''' its booking label.
    ''' </summary>
    Private Sub pnlBookingsBody_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlBookingTemp.MouseDown
        ResetHighlightedBookings()
        If Not lblBooking Is Nothing Then
            lblBooking.HighlightOff()
            If TypeOf lblBooking Is TELLERA.Common.Controls.BookEventLabel AndAlso Not CType(lblBooking, TELLERA.Common.Controls.BookEventLabel).SetupTeardownLabel Is Nothing Then
                CType(CType(lblBooking, TELLERA.Common.Controls.BookEventLabel).SetupTeardownLabel, TELLERA.Common.Controls.BookLabel).HighlightOff()
            End If
            If TypeOf lblBooking Is TELLERA.Common.Controls.BookSetupTeardownLabel Then
                CType(CType(lblBooking, TELLERA.Common.Controls.BookSetupTeardownLabel).BookingLabel, TELLERA.Common.Controls.BookLabel).HighlightOff()
            End If
        End If

        blnSwapping = False
        If e.Button = MouseButtons.Left Then
            ' A left click in Day view starts a new booking unless one is already being added.
            If intView = BookView.Day AndAlso Not blnAddingBooking Then
                AddNewBooking(sender, e)
            End If
        End If
        If e.Button = MouseButtons.Right Then
            ' A right click keeps its event args in ePaste, but only when the panel has a context
            ' menu.
            If Not pnlBookingTemp.ContextMenu Is Nothing Then
                ePaste = e
            End If
        End If
    End Sub
    Private Sub pnlBookingsBody_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlBookingTemp.MouseUp
        If Not lblBooking Is Nothing Then
            ' blnAddingBooking blocks a new booking from starting in MouseDown while the wizard is
            ' open. It is cleared again afterwards.
            If lblBooking.NewBooking AndAlso Not blnAddingBooking Then
                blnAddingBooking = True
                ' A new label with zero or negative length is removed and discarded. For example,
                ' a start and end both at 09:00 removes it, while 09:00 to 10:00 opens the wizard.
                If lblBooking.StartDateTime = lblBooking.EndDateTime OrElse lblBooking.EndDateTime < lblBooking.StartDateTime Then
                    pnlBookingTemp.Cursor = System.Windows.Forms.Cursors.Default
                    pnlBookingTemp.Controls.Remove(lblBooking)
                    lblBooking = Nothing
                Else
                    pnlBookingTemp.Cursor = System.Windows.Forms.Cursors.WaitCursor
                    OpenResevationWizard()
                    pnlBookingTemp.Cursor = System.Windows.Forms.Cursors.Default
                End If
                blnAddingBooking = False
            End If
        End If
        ' Any drag shadow labels are disposed and their fields cleared on every mouse up.
        If Not lblSelectedBookingShadow Is Nothing Then
            lblSelectedBookingShadow.Dispose()
            lblSelectedBookingShadow = Nothing
        End If
        If Not lblSelectedBookingShadowPrevious Is Nothing Then
            lblSelectedBookingShadowPrevious.Dispose()
            lblSelectedBookingShadowPrevious = Nothing
        End If
    End Sub
    Private Sub mnuHighlightBookings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHighlightBookings.Click
        HighlightRelatedBookings()
    End Sub
    Private Sub mnuSwap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSwap.Click, mnuSwapCourse.Click
        ' Passes True when the course swap item was clicked and False for the plain swap item.
        SetSwapBooking(sender Is mnuSwapCourse)
    End Sub
    ''' <summary>
    ''' Leaving the control saves the scroll position and preferences and disables splBook. Entering
    ''' re-enables splBook and restores the scroll position only when blnResetAutoScrollPosition is
    ''' set.
    ''' </summary>
    Private Sub Book_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
        'get autoscroll settings
        GetAutoScrollPosition()
        SavePreferences()
        splBook.Enabled = False
    End Sub
    Private Sub Book_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        If blnResetAutoScrollPosition Then
            SetAutoScrollPosition()
        End If
        splBook.Enabled = True
    End Sub
#End Region
End Class
