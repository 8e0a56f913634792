#Region " Imports "

Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Threading

Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals

Imports TELLERA.Common.Data

Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Controls.Label
Imports BookRoomLabel = TELLERA.Common.Controls.BookRoomLabel
Imports BookLabel = TELLERA.Common.Controls.BookLabel

#End Region

Partial Public Class Book
    Inherits UserControl

#Region " Book Sub Functions "

    Private Sub FillBook()

        '// Number of rooms
        Dim intRoomCount As Integer                     '// Actual number of rooms (label array index)

        '// Widths
        Dim intMaxRoomDisplayWidth As Integer

        '// New label for grid
        Dim lblNewLabel As BookRoomLabel            '// Temp label used by each new room found as its being created
        Dim lblCurrentLabel As BookRoomLabel        '// Holds the current label. Either the building or room label
        Dim lblSetupLabel As BookRoomLabel
        Dim lblLastBuildingLabel As BookRoomLabel

        '// Grid line
        Dim lblGridHLine As Label

        '// Grid columns
        Dim rowGridTemp As DataRow

        '// Room size
        Dim sngRoomSize As Single

        Dim drvRow As DataRowView
        Dim blnFillBookings As Boolean
        Dim blnFillRooms As Boolean

        '// Make sure we unhook all room label before continuing. Holds all the lables that we are unhooking
        Dim colRooms As New List(Of BookRoomLabel)
        Dim objGraphics As System.Drawing.Graphics = Nothing

        Try

            '// Disable the refresh timer while we are redrawing the form
            tmrRefreshBook.Enabled = False

            '// Set the visible capacity label
            lblCapacity.Visible = Variables.TELLERAUser.BookShowCapacity

            ' Any availability, booked or academic filter forces both the room labels and the room
            ' data to be rebuilt.
            If blnAvailableOnly = True OrElse blnBookedOnly = True OrElse blnAcademicOnly = True Then
                blnRedrawRooms = True
                blnRefreshRoomData = True
            End If

            ' Matched by ResumeLayout and WM_SETREDRAW 1 in Finally.
            SuspendLayout()

            '// Show wait cursor
            Cursor = Cursors.WaitCursor
            '// Prevent flickering
            SendMessage(Handle, WM_SETREDRAW, 0, 0)
            pnlBookingsBody.Visible = True
            blnFillingBook = True

            ' Counts rows of dvwRooms, including those whose labels are reused.
            intRoomCount = 0

            '// Get new rooms only if the building has changed, otherwise reuse them
            blnFillRooms = blnRedrawRooms OrElse Not intBuildingID = mcbBuilding.SelectedValue

            '// Determining if bookings should be filled. If a room list is being refreshed by cp clear but the bookings are not being filled, 
            '// changes can occur (like jacks or multimedia or adding copier to the room name) that should be reflected when users 
            '// press on the refresh rooms button.
            blnFillBookings = blnResetBook OrElse blnRedrawRooms

            objGraphics = Me.CreateGraphics
            Dim sngTextLength As Single

            '// Holds the room labels whose bookings are filled
            Dim alblRooms As New List(Of BookRoomLabel)

            lblLastBuildingLabel = Nothing

            '// Shift the tops of all the buildings
            pnlBookingTemp.ContextMenu = Nothing

            ' Every existing building label moves up 4 px here and back down 4 px after the loop.
            ' New building headers are created at intTop - 4 for the same reason. Keep both shifts
            ' paired or the headers drift.
            For Each lblLast In alblBuildings
                lblLastBuildingLabel = lblLast
                lblLast.Top -= 4
            Next

            If blnFillRooms Then
                pnlRoomsBody.Visible = True
                alblBuildings.Clear()
            End If

            Dim intTop As Integer
            Dim strBuildingDescription As String = String.Empty
            Dim intRoomCountPerBuilding As Integer

            Cursor = Cursors.WaitCursor

            If blnInitialLoad = False Then
                '// Initialize setup widths and positions. Must perform after Cursors.WaitCursor
                SetupBook()
            End If

            ' With no building selected and view-all off, the method leaves early. The Finally
            ' block still runs, so redraw, layout, the timer and the cursor are restored a second
            ' time. The capacity realignment after the Try is skipped, but colRooms is still empty
            ' at this point.
            If mcbBuilding.SelectedValue = -1 AndAlso Variables.TELLERAUser.BookViewAllBuildings = False Then
                mcbBuilding.SelectedIndex = -1
                SendMessage(Handle, WM_SETREDRAW, 1, 0)
                Invalidate(True)
                Exit Sub
            End If

            GetBookData()

            ' Reset before the rooms' bookings are filled.
            intBookingCount = 0

            If Not dvwRooms Is Nothing Then

                Dim dtbTempData As New DataTable("Data")
                dtbTempData.Columns.Add("Empty")

                For Each drvRow In dvwRooms
                    ' intRoomCount is 1-based, so intRoomCount = dvwRooms.Count marks the last row
                    ' below.
                    intRoomCount += 1

                    '// Determine if labels should be created or they already exist because no new rooms were found
                    If blnFillRooms Then

                        '// Fill room grid
                        If Not strBuildingDescription = drvRow("Building") Then
                            strBuildingDescription = CType(drvRow("Building"), String)
                            If Not lblLastBuildingLabel Is Nothing Then
                                lblLastBuildingLabel.RoomCount = intRoomCountPerBuilding
                            End If
                            intRoomCountPerBuilding = 0

                            '///////////////////////////////////////////////////////////////////////////////////////
                            '// Add new building label
                            '// Add buildings if they are enabled
                            lblNewLabel = NewRoomLabel(True)             'Create and initialize a new room label

                            '// Set the building label text
                            If Variables.TELLERAUser.BookBuildingDisplay = BuildingDisplay.Code Then
                                If Not Nz(drvRow("BuildingCode"), String.Empty) = String.Empty Then
                                    ' Ampersands are doubled so the label shows them as text
                                    ' rather than as a mnemonic prefix.
                                    lblNewLabel.Text = drvRow("BuildingCode").ToString.Replace("&", "&&")
                                Else
                                    lblNewLabel.Text = drvRow("BuildingDescription").ToString.Replace("&", "&&")
                                End If
                            Else
                                lblNewLabel.Text = drvRow("BuildingDescription").ToString.Replace("&", "&&")
                            End If

                            '// If multiple timezones are enabled, add the building timezone abbreviation
                            If mcbTimeZone.DataSource.Count > 1 AndAlso Not Nz(drvRow("TimeZoneAbbreviation"), String.Empty) = String.Empty Then
                                lblNewLabel.Text &= " (" & drvRow("TimeZoneAbbreviation") & ")"
                            End If

                            ' Offset by -4 so the +4 shift after the loop brings the header back
                            ' to intTop.
                            lblNewLabel.Top = intTop - 4

                            lblNewLabel.Name = "lblRoomBuilding" & drvRow("BuildingID")

                            '// Set the building id and make it a header so it cannot get focus and the navigation events skip it
                            lblNewLabel.BuildingID = CType(drvRow("BuildingID"), Integer)
                            lblNewLabel.HeaderLabel = True
                            lblLastBuildingLabel = lblNewLabel
                            AddHandler lblLastBuildingLabel.Paint, AddressOf Me.pnlBookingsBody_Paint

                            '// After setting properties for each label, add them to this array which will be 
                            '// used to unhook the room label events
                            alblBuildings.Add(lblLastBuildingLabel)

                            '// Add new building label to the room panel
                            pnlRoomsTemp.Controls.Add(lblNewLabel)

                            '// Add blank datagrid row
                            rowGridTemp = dtbTempData.NewRow()

                            ' Each building header, room and trailing blank row adds exactly one
                            ' empty grid row. This keeps grdRoomsTemp rows one-to-one with the
                            ' labels in pnlRoomsTemp.
                            rowGridTemp(0) = String.Empty
                            dtbTempData.Rows.Add(rowGridTemp)

                            '// Calculate room label width
                            sngRoomSize = objGraphics.MeasureString(lblNewLabel.Text & "xx", lblNewLabel.Font, 500).Width
                            ' Assigning the Single to the Integer rounds to nearest even, so 120.5
                            ' becomes 120 and 121.5 becomes 122.
                            If sngRoomSize > intMaxRoomDisplayWidth Then intMaxRoomDisplayWidth = sngRoomSize

                            lblGridHLine = HorizontalGridLine()
                            lblGridHLine.Top = intTop + lblNewLabel.Height - 2
                            lblGridHLine.Name = "lblBuildingGridH" & drvRow("BuildingID")
                            pnlBookingTemp.Controls.Add(lblGridHLine)
                            lblGridHLine.BringToFront()

                            intTop += intRoomLabelHeight

                        End If

                        '// Initialize a new room label
                        lblNewLabel = NewRoomLabel()

                        '// Set the building label text
                        If Variables.TELLERAUser.BookBuildingDisplay = BuildingDisplay.Code Then
                            If Not Nz(drvRow("BuildingCode"), String.Empty) = String.Empty Then
                                lblNewLabel.Building = CType(drvRow("BuildingCode"), String)
                            Else
                                lblNewLabel.Building = CType(drvRow("BuildingDescription"), String)
                            End If
                        Else
                            lblNewLabel.Building = CType(drvRow("BuildingDescription"), String)
                        End If

                        '// Set the room label text
                        If Variables.TELLERAUser.BookRoomDisplay = RoomDisplay.Code Then
                            lblNewLabel.Text = drvRow("Room").ToString.Replace("&", "&&")
                        Else
                            lblNewLabel.Text = drvRow("Description").ToString.Replace("&", "&&")
                        End If

                        lblNewLabel.BuildingCode = Nz(drvRow("BuildingCode"), String.Empty)
                        lblNewLabel.BuildingDescription = drvRow("BuildingDescription")

                        lblNewLabel.RoomCode = CType(drvRow("Room"), String)
                        lblNewLabel.RoomDescription = CType(drvRow("Description"), String)

                        lblNewLabel.Top = intTop

                        '// Set room label name and id
                        lblNewLabel.Name = "lblRoom" & drvRow("ID")
                        lblNewLabel.BuildingID = CType(drvRow("BuildingID"), Integer)
                        lblNewLabel.RoomID = CType(drvRow("ID"), Integer)
                        ' RoomType, RoomAccess, ComboRoomComponent and IsERIRoom are read without
                        ' Nz. A DBNull in any of them throws and the fill ends in ErrorHandler.
                        lblNewLabel.RoomType = CType(drvRow("RoomType"), RoomClassification)
                        lblNewLabel.RoomAccess = CType(drvRow("RoomAccess"), Boolean)
                        lblNewLabel.ComboRoomComponent = CType(drvRow("ComboRoomComponent"), Boolean)
                        ' A null MinCapacity or Capacity becomes 0.
                        lblNewLabel.MinCapacity = CType(Nz(drvRow("MinCapacity"), 0), Integer)
                        lblNewLabel.Capacity = CType(Nz(drvRow("Capacity"), 0), Integer)
                        lblNewLabel.Alert = CType(Nz(drvRow("Alert"), String.Empty), String)
                        lblNewLabel.IsERIRoom = Convert.ToBoolean(drvRow("IsERIRoom"))
                        AddHandler lblNewLabel.Paint, AddressOf Me.pnlBookingsBody_Paint
                        AddHandler lblNewLabel.MouseMove, AddressOf Me.lblRoom_MouseMove
                        AddHandler lblNewLabel.MouseLeave, AddressOf Me.lblRoom_MouseLeave
                        AddHandler lblNewLabel.MouseDown, AddressOf Me.lblRoom_MouseDown

                        '// Create a new capacity label
                        lblSetupLabel = NewRoomSetupLabel()
                        lblSetupLabel.Left = lblCapacity.Left
                        ' MinCapacity 10 with Capacity 40 shows "10 - 40". Capacity 40 alone shows
                        ' "40". With both at 0 or null the text is left as NewRoomSetupLabel set
                        ' it.
                        If Nz(drvRow("MinCapacity"), 0) > 0 Then
                            lblSetupLabel.Text = drvRow("MinCapacity") & " - " & drvRow("Capacity")
                        Else
                            If Nz(drvRow("Capacity"), 0) > 0 Then
                                lblSetupLabel.Text = drvRow("Capacity")
                            End If
                        End If

                        lblSetupLabel.Top = intTop
                        lblSetupLabel.Name = "lblRoomSetup" & drvRow("ID")
                        lblSetupLabel.BuildingID = CType(drvRow("BuildingID"), Integer)
                        lblSetupLabel.RoomID = CType(drvRow("ID"), Integer)
                        lblSetupLabel.RoomType = CType(drvRow("RoomType"), RoomClassification)
                        lblSetupLabel.RoomAccess = CType(drvRow("RoomAccess"), Boolean)
                        lblSetupLabel.ComboRoomComponent = CType(drvRow("ComboRoomComponent"), Boolean)
                        lblSetupLabel.Visible = Variables.TELLERAUser.BookShowCapacity
                        AddHandler lblSetupLabel.Paint, AddressOf Me.pnlBookingsBody_Paint
                        AddHandler lblSetupLabel.MouseMove, AddressOf Me.lblRoom_MouseMove
                        AddHandler lblSetupLabel.MouseLeave, AddressOf Me.lblRoom_MouseLeave
                        AddHandler lblSetupLabel.MouseDown, AddressOf Me.lblRoom_MouseDown
                        ' Capacity labels are collected so their Left can be realigned to
                        ' lblCapacity after ResumeLayout has run.
                        colRooms.Add(lblSetupLabel)

                        ' Room and capacity labels reference each other so either can find its
                        ' partner.
                        lblNewLabel.AssociatedLabels.Add(lblSetupLabel)
                        lblSetupLabel.AssociatedLabels.Add(lblNewLabel)
                        pnlRoomsTemp.Controls.Add(lblNewLabel)
                        pnlRoomsTemp.Controls.Add(lblSetupLabel)
                        ' The capacity label is kept above its room label, which overlaps it.
                        lblSetupLabel.BringToFront()

                        '// Add blank datagrid row
                        rowGridTemp = dtbTempData.NewRow()
                        rowGridTemp(0) = String.Empty
                        dtbTempData.Rows.Add(rowGridTemp)

                        ' This count is written to the building header when the next building
                        ' starts, or at the last row.
                        intRoomCountPerBuilding += 1

                        '// Calculate room label width
                        sngRoomSize = objGraphics.MeasureString(lblNewLabel.Text & "xx", lblNewLabel.Font, 500).Width + 64       '// Add room capacity width
                        If sngRoomSize > intMaxRoomDisplayWidth Then intMaxRoomDisplayWidth = sngRoomSize

                        lblGridHLine = HorizontalGridLine()
                        lblGridHLine.Top = intTop + lblNewLabel.Height - 2
                        lblGridHLine.Name = "lblRoomGridH" & drvRow("ID")
                        pnlBookingTemp.Controls.Add(lblGridHLine)
                        lblGridHLine.BringToFront()

                    Else

                        '// Get current room label
                        lblNewLabel = CType(pnlRoomsTemp.GetChildAtPoint(New Point(0, intTop)), BookRoomLabel)

                        If Not strBuildingDescription = drvRow("Building") Then
                            strBuildingDescription = CType(drvRow("Building"), String)

                            If blnFillBookings Then
                                '// Add horizontal grid line
                                lblGridHLine = HorizontalGridLine()
                                lblGridHLine.Top = intTop + lblNewLabel.Height - 2
                                lblGridHLine.Name = "lblBuildingGridH" & drvRow("ID")
                                pnlBookingTemp.Controls.Add(lblGridHLine)
                                lblGridHLine.BringToFront()
                            End If
                            intTop += intRoomLabelHeight

                            lblNewLabel = CType(pnlRoomsTemp.GetChildAtPoint(New Point(0, intTop)), BookRoomLabel)
                        End If

                        '// Create a new grid line for the room
                        If blnFillBookings Then
                            '// Add horizontal grid line
                            lblGridHLine = HorizontalGridLine()
                            lblGridHLine.Top = intTop + lblNewLabel.Height - 2
                            lblGridHLine.Name = "lblRoomGridH" & drvRow("ID")
                            pnlBookingTemp.Controls.Add(lblGridHLine)
                            lblGridHLine.BringToFront()
                        End If

                        intTop += intRoomLabelHeight

                    End If

                    '// Add room to array
                    alblRooms.Add(lblNewLabel)

                    ' After the last room, intTop skips one more row and a 14 px blank label is
                    ' added, with its grid line at +12. intTop then grows by 16 more, which sets
                    ' the rooms panel height.
                    If blnFillRooms Then
                        '// If we are displaying the last room, we must fill the blank room for everything to work properly
                        If intRoomCount = dvwRooms.Count Then

                            If Not lblLastBuildingLabel Is Nothing Then
                                lblLastBuildingLabel.RoomCount = intRoomCountPerBuilding
                            End If

                            '// Create a dummy last row so everything appears as should
                            intTop += intRoomLabelHeight

                            lblNewLabel = NewRoomLabel(True)
                            lblNewLabel.Top = intTop
                            lblNewLabel.Height = 14
                            lblNewLabel.Name = "lblRoomBlank"
                            AddHandler lblNewLabel.Paint, AddressOf Me.pnlBookingsBody_Paint

                            pnlRoomsTemp.Controls.Add(lblNewLabel)

                            '// Add blank datagrid row
                            rowGridTemp = dtbTempData.NewRow()
                            rowGridTemp(0) = String.Empty
                            dtbTempData.Rows.Add(rowGridTemp)

                            '// Add horizontal grid line
                            lblGridHLine = HorizontalGridLine()
                            lblGridHLine.Top = intTop + 12
                            lblGridHLine.Name = "lblBookingGridHBlank"
                            ' Only the trailing blank grid line is kept in alblBookingLabels; the
                            ' per-room lines are not.
                            alblBookingLabels.Add(lblGridHLine)
                            pnlBookingTemp.Controls.Add(lblGridHLine)
                            lblGridHLine.BringToFront()

                            intTop += 16

                        Else
                            intTop += intRoomLabelHeight
                        End If
                    Else
                        '// If we are not redrawing rooms, draw just the grid line
                        If intRoomCount = dvwRooms.Count Then
                            '// Add horizontal grid line
                            lblGridHLine = HorizontalGridLine()
                            lblGridHLine.Top = intTop + 12
                            lblGridHLine.Name = "lblBookingGridHBlank"
                            alblBookingLabels.Add(lblGridHLine)
                            pnlBookingTemp.Controls.Add(lblGridHLine)
                            lblGridHLine.BringToFront()
                        End If
                    End If

                Next

                intRoomsCount = intRoomCount

                ' The current-time line only appears in the daily view for today, from the day
                ' start hour, unless the user hides it.
                If intView = BookView.Daily AndAlso mdtDate.DateSelected = Common.Functions.GetTodayOffSet() Then
                    '// Show current time label
                    If Common.Functions.GetNowOffSet().Hour >= intDayStartHour AndAlso Variables.TELLERAUser.BookHideCurrentTimeLine = False Then
                        Dim lblCurrentNowTime As BookLabel = CurrentTimeLabel()
                        lblCurrentNowTime.Name = "lblCurrentTimeLabel"
                        alblBookingLabels.Add(lblCurrentNowTime)

                        lblCurrentNowTime.Top = 0

                        '// Set the height based on the # of rooms and the height of the room label
                        lblCurrentNowTime.Height = lblRooms.Height + 2 + ((alblBuildings.Count + intRoomsCount - 1) * (lblRooms.Height + 2)) - 4

                        lblCurrentNowTime.StartDateTime = Common.Functions.GetNowOffSet()
                        lblCurrentNowTime.EndDateTime = Common.Functions.GetNowOffSet().AddMinutes(1)
                        lblCurrentNowTime.SetTimeInterval(GetTimeInterval(Common.Functions.GetNowOffSet))
                        lblCurrentNowTime.Width = 1

                        pnlBookingTemp.Controls.Add(lblCurrentNowTime)
                        lblCurrentNowTime.BringToFront()

                        '// Set the paint events
                        AddHandler lblCurrentNowTime.Paint, AddressOf Me.pnlBookingsBody_Paint
                        AddHandler lblCurrentNowTime.MouseDown, AddressOf Me.pnlBookingsBody_MouseDown
                        AddHandler lblCurrentNowTime.MouseUp, AddressOf Me.pnlBookingsBody_MouseUp
                    End If
                End If

                '// Add bookings to the rooms
                For Each lblNewLabel In alblRooms
                    ' Bookings are filled only after every row is laid out and the time line has
                    ' been added.
                    FillBookings(lblNewLabel)
                Next

                ' blnRedrawRooms is cleared only when room data came back.
                blnRedrawRooms = False

                If blnFillRooms Then
                    '// Bind room name grid
                    Dim dtvData As New DataView
                    dtvData.Table = dtbTempData
                    grdRoomsTemp.DataSource = dtvData
                    ' Kept behind the labels so it only supplies row backgrounds.
                    grdRoomsTemp.SendToBack()
                End If

            End If

            ' Repeated here so the count is 0 when dvwRooms is Nothing.
            intRoomsCount = intRoomCount

            '// Set top heading text. Room labels will at most display 200 rooms. If more than 200 
            '// rooms are available, they will have the option of expanding and displaying all
            SetRoomLabel()

            '// Draw building hours
            DrawBuildingHoursAndClosures()

            If blnFillRooms Then
                '// Set the room panel heights
                pnlRoomsBody.Height = intTop

            End If

            '// Shift the tops of all the buildings
            For Each lblLast In alblBuildings
                ' Undoes the 4 px shift applied before the loop.
                lblLast.Top += 4
            Next

            '// Set the bookings panel heights
            pnlBookingsBody.Height = pnlRoomsBody.Height - 2
            ' Scrollbars are turned off when there is nothing to scroll.
            pnlBookingsBodyBase.AutoScroll = Not pnlBookingsBody.Height = 0
            '///////////////////////////////////////////////////////////////////////////////////////

            Application.DoEvents()

            '///////////////////////////////////////////////////////////////////////////////////////
            '// Auto resize the splitter to fix the largest room
            If blnFillRooms OrElse blnFillBookings Then
                '// On July 15, 2005, the first time the book form autofits it causes all the fonts to change sizes
                '// somewhere down the line. I'm not sure if this is an xp thing or what but calling this sub
                '// the first time, makes the second call and all subsequent calls to this sub function correctly.
                '// To avoid calling this function the first time it autofits and moves the splitter causing all
                '// the rooms to be displayed incorrectly, a dummy label is created here and the leftmargin is moved
                '// after it.
                '// Create a dummy room left margin label
                lblGridHLine = New Label

                '// If this is the first time the form is loaded, this label becomes the left margin adjuster
                lblGridHLine.Name = "lblLeftMargin"
                lblGridHLine.BackColor = SystemColors.Control
                lblGridHLine.BorderStyle = BorderStyle.None
                lblGridHLine.Height = pnlBookingsBody.Height
                lblGridHLine.Width = BookLeftRightMarginWidth
                AddHandler lblGridHLine.Paint, AddressOf Me.pnlBookingsBody_Paint
                pnlBookingTemp.Controls.Add(lblGridHLine)
                lblGridHLine.BringToFront()

                If blnFillRooms Then

                    '// If no rooms are present become the maximum width room available
                    If intMaxRoomDisplayWidth = 0 Then
                        Dim objTempGraphics As System.Drawing.Graphics = lblRooms.CreateGraphics
                        sngTextLength = objTempGraphics.MeasureString(lblRooms.Text, lblRooms.Font).Width
                        intMaxRoomDisplayWidth = sngTextLength
                        objTempGraphics.Dispose()
                    End If

                    '// Widen the room control if necessary to accomodate both navigation images
                    If intMaxRoomDisplayWidth < (mnuFilterRooms.Width + mnuResetRooms.Width) Then
                        intMaxRoomDisplayWidth = mnuFilterRooms.Width + mnuResetRooms.Width
                    End If

                    pnlRoom.Width = intMaxRoomDisplayWidth + pnlRoomHideAutoScroll.Width

                    '// Resize column to a single large column
                    '// Leave extra space for autocomplete
                    '// Only perform this action if the room names have changed from the last fill
                    If Not grdRoomsTemp.DataSource Is Nothing Then
                        ' The single grid column tracks the rooms body width plus 2, and is set
                        ' only when it differs.
                        If Not grdRoomsTemp.TableStyles(0).GridColumnStyles(0).Width = pnlRoomsBody.Width + 2 Then
                            grdRoomsTemp.TableStyles(0).GridColumnStyles(0).Width = pnlRoomsBody.Width + 2
                        End If
                    End If

                    intAutoSizeSplitterHPosition = pnlRoom.Width
                    ' A saved splitter position of 0 means none; a non-zero value overrides the
                    ' auto-size.
                    If Not Variables.TELLERAUser.BookSplitterHPosition = 0 Then
                        splBook.SplitPosition = Variables.TELLERAUser.BookSplitterHPosition
                    End If

                End If
            End If
            '///////////////////////////////////////////////////////////////////////////////////////

            '///////////////////////////////////////////////////////////////////////////////////////
            '// Set the current book building choice
            intBuildingID = CType(mcbBuilding.SelectedValue, Integer)
            ' intBuildingID, set just above, is what the next call compares with the combo to
            ' decide whether rooms are rebuilt.
            mdtDate.BuildingID = intBuildingID
            '///////////////////////////////////////////////////////////////////////////////////////

            If Not blnFillRooms Then
                '// Scroll to previous scroll location
                SetAutoScrollPosition()
            End If

            '///////////////////////////////////////////////////////////////////////////////////////
            '// Go to the selected booking after a refresh if g is pressed
            If Not treGoToBookingNode Is Nothing AndAlso Not lblGoToBooking Is Nothing Then
                ' The highlight is applied once; clearing the node stops later refreshes from
                ' repeating it.
                lblGoToBooking.Select()
                lblGoToBooking.HighlightBorder = True
                lblGoToBooking.HighlighColor = Color.Red
                lblGoToBooking.BorderStyle = BorderStyle.None
                treGoToBookingNode = Nothing
            End If
            '///////////////////////////////////////////////////////////////////////////////////////

            SetRoomLabel()

            ' If the heading text plus "xx" and 60 px is wider than the widest room, it drives the
            ' splitter. This only applies when no position is saved.
            If blnFillRooms Then

                '// Auto resize the splitter to fix the largest room
                sngTextLength = objGraphics.MeasureString(lblRooms.Text & "xx", lblRooms.Font, 500).Width + 60        '// Allow for the scrollbar of the name border

                '// If a new room label is longer then change the size of the room panel
                If sngTextLength > intMaxRoomDisplayWidth Then
                    intAutoSizeSplitterHPosition = sngTextLength
                    If Variables.TELLERAUser.BookSplitterHPosition = 0 Then
                        splBook.SplitPosition = intAutoSizeSplitterHPosition
                    End If
                End If

            End If

            ' Raised only when the fill completes without an exception.
            RaiseEvent Updated()

        Catch Ex As Exception
            ErrorHandler(Ex)

        Finally
            '//Always restore the state of the book
            pnlHeader.Enabled = True
            ' Cleared in Finally so an error or early exit never leaves the book marked as
            ' filling.
            blnFillingBook = False

            '// Prevent flickering
            SendMessage(Handle, WM_SETREDRAW, 1, 0)
            ' Painting was suppressed with WM_SETREDRAW, so the whole control is invalidated once
            ' redraw is back on.
            Invalidate(True)

            ' Pairs with SuspendLayout at the start; it runs on every exit path.
            ResumeLayout()
            FocusOnBook()

            '// Re-enable the refresh timer
            If Not Variables.TELLERAUser.BookRefreshTime = 0 Then
                ' A refresh time of 0 leaves the timer off.
                tmrRefreshBook.Enabled = True
            End If

            '// Show default cursor
            Cursor = Cursors.Default

            If Not objGraphics Is Nothing Then objGraphics.Dispose()

        End Try

        ' This runs after Finally so lblCapacity.Left reflects the resumed layout.
        Try
            For Each lblCurrentLabel In colRooms
                lblCurrentLabel.Left = lblCapacity.Left
            Next
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' When the row count equals BookMaxRooms the list is taken as capped and shown as "First N".
    ''' With a limit of 200, 200 rows reads "First 200 " plus the plural title, while 57 rows reads
    ''' the plural title followed by " (57)".
    ''' </summary>
    Private Sub SetRoomLabel()

        '// Set top heading text. Room labels will at most display 200 rooms. If more than 200 
        '// rooms are available, they will have the option of expanding and displaying all
        Try
            If dvwRooms Is Nothing Then
                lblRooms.Text = Variables.TELLERASettings.RoomTitlePlural

            ElseIf dvwRooms.Count = Variables.TELLERAUser.BookMaxRooms Then
                If blnRoomsFiltered Then
                    lblRooms.Text = "First " & Variables.TELLERAUser.BookMaxRooms & " " & Variables.TELLERASettings.RoomTitlePlural & " (filtered)"
                Else
                    lblRooms.Text = "First " & Variables.TELLERAUser.BookMaxRooms & " " & Variables.TELLERASettings.RoomTitlePlural
                End If
            Else
                If blnRoomsFiltered Then
                    lblRooms.Text = Variables.TELLERASettings.RoomTitlePlural & " (" & dvwRooms.Count & ") (filtered)"
                Else
                    lblRooms.Text = Variables.TELLERASettings.RoomTitlePlural & " (" & dvwRooms.Count & ")"
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Focus is not set here; this only enables tmrBookFocus.
    ''' </summary>
    Public Sub FocusOnBook()

        ' Give the book focus if the book tab is selected

        tmrBookFocus.Enabled = True

    End Sub

    ''' <summary>
    ''' AutoScrollPosition reports negative coordinates for a scrolled panel, so the stored point is
    ''' negative.
    ''' </summary>
    Private Sub GetAutoScrollPosition()

        '// Get the current vertical scroll position of the book panel base
        ptrAutoScrollPosition = pnlBookingsBodyBase.AutoScrollPosition

    End Sub

#End Region


End Class
