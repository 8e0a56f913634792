' Builds and refreshes the room or instructor column of the academic booking book, along with its
' seven day-header labels and its time-zone list. SetDate works out which days the headers show,
' skipping the configured weekend days when the user excludes weekends, and keeps the scroll
' position across the change. FillRooms either rebuilds every building and room label into
' pnlRoomsTemp with a matching backdrop grid, or reuses the labels already placed and only
' re-filters dvwBookings for each one to recolour empty and highlighted rows. The shared flags
' blnRedrawRooms, intBuildingID and blnFillingBook link these passes together.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Data
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Data.BusinessTransactionData
Imports TELLERA.Common.Controls
Imports TELLERA.Common.List

Imports DevExpress.XtraGrid
Imports TELLERA.Campus.CampusGlobals
Imports TELLERA.Common.Data.RoomData
Imports TELLERA.Common.Controls.TELLERAComboBox
Imports TELLERA.Common.Controls.TELLERAContextMenuStrip


Partial Public Class AcademicBook
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Loads the time-zone list for the current mode, filtering by the selected building only in
    ''' room mode and passing -1 when no building value is selected or in instructor mode. It then
    ''' tries to select the user's own time zone and falls back to the first entry when that zone is
    ''' not in the list. If neither radio button is checked, the old data source stays.
    ''' </summary>
    Private Sub SetTimeZone()

        If rdoRoom.Checked Then
            If mcbBuilding.SelectedValue = Nothing Then
                mcbTimeZone.DataSource = TELLERA.Common.List.TimeZones(False, -1, False, False, False, Variables.TELLERAUser.ID, True)
            Else
                mcbTimeZone.DataSource = TELLERA.Common.List.TimeZones(False, CInt(mcbBuilding.SelectedValue), False, False, False, Variables.TELLERAUser.ID, True)
            End If
        ElseIf rdoInstructor.Checked Then
            mcbTimeZone.DataSource = TELLERA.Common.List.TimeZones(False, -1, False, False, False, Variables.TELLERAUser.ID, True)
        End If

        mcbTimeZone.DisplayMember = "ShortDescription"
        mcbTimeZone.ValueMember = "ID"
        mcbTimeZone.SelectedValue = Variables.TELLERAUser.TimeZoneID

        If mcbTimeZone.SelectedIndex = -1 Then
            If mcbTimeZone.DataSource.Count > 0 Then mcbTimeZone.SelectedIndex = 0
        End If

    End Sub
    ''' <summary>
    ''' The WinForms getter returns negative offsets, for example (0, -240) when scrolled 240 pixels
    ''' down, and this method stores them as they are.
    ''' </summary>
    Private Sub GetAutoScrollPosition()
        'catches position of the scroll bar as a new tick-mark approaches
        ptrAutoScrollPosition = pnlBookingsBodyBase.AutoScrollPosition


    End Sub
    ''' <summary>
    ''' The setter expects positive offsets, so the stored (0, -240) is passed as (0, 240) to return
    ''' to the same place.
    ''' </summary>
    Private Sub SetAutoScrollPosition()
        'sets the position in the panel
        pnlBookingsBodyBase.AutoScrollPosition = New System.Drawing.Point(Math.Abs(ptrAutoScrollPosition.X), Math.Abs(ptrAutoScrollPosition.Y))
    End Sub
    ''' <summary>
    ''' Rebuilds the seven day headers only when the selected date differs from dteStartDate, and
    ''' always reloads dvwBuildingHours. The scroll position is captured before the focus and label
    ''' changes and restored afterwards, so the book stays where the user was looking.
    ''' </summary>
    Private Sub SetDate()

        Dim dayOffset As Integer
        Dim dteCurrentDate As DateTime
        Dim strTextToAdd As String

        ' Starts at 0 by default and counts only the non-weekend days written so far. Each value
        ' maps to one of the seven header labels.
        Dim labelIndex As Integer

        Try
            'saves the current panel scroll position if the date changes
            GetAutoScrollPosition()

            'move focus away from date control
            Me.pnlBookingsBodyBase.Focus()

            'we can't just add a day, because schools may have been closed on a day we would skip that would screw up all our relative dates
            'so check every day by hand
            If dteStartDate <> mdtDate.DateSelected Then
                dteStartDate = mdtDate.DateSelected

                'if the user selects a weekend date, go to the next weekday
                If Variables.TELLERAUser.AcademicBookExcludeWeekends Then
                    ' A weekend start date is moved forward to the first day that is not one of
                    ' the two configured weekend days. A Saturday pick with Saturday and Sunday
                    ' excluded becomes the following Monday.
                    While dteStartDate.DayOfWeek = intWeekendDay1 OrElse dteStartDate.DayOfWeek = intWeekendDay2
                        dteStartDate = dteStartDate.AddDays(1)
                    End While

                    ' Nine offsets are scanned so that seven weekdays can still be found when two
                    ' weekend days fall inside the span. From a Monday, offsets 0 to 4 fill labels
                    ' 1 to 5, offsets 5 and 6 are skipped, and offsets 7 and 8 fill labels 6 and
                    ' 7.
                    For dayOffset = 0 To 8
                        dteCurrentDate = dteStartDate.AddDays(dayOffset)

                        'only show if this isn't the Saturday or Sunday day as set in preferences
                        Select Case dteCurrentDate.DayOfWeek
                            Case intWeekendDay1, intWeekendDay2
                                'do nothing, weekend
                            Case Else
                                strTextToAdd = Format(dteCurrentDate, "dddd") & vbCrLf & Format(dteCurrentDate, Variables.TELLERAUser.FormatDateShort)

                                ' Any weekday beyond the seventh matches no case and is ignored,
                                ' so the label count caps the headers at seven.
                                Select Case labelIndex
                                    Case 0
                                        lblDay1.Text = strTextToAdd
                                    Case 1
                                        lblDay2.Text = strTextToAdd
                                    Case 2
                                        lblDay3.Text = strTextToAdd
                                    Case 3
                                        lblDay4.Text = strTextToAdd
                                    Case 4
                                        lblDay5.Text = strTextToAdd
                                    Case 5
                                        lblDay6.Text = strTextToAdd
                                    Case 6
                                        lblDay7.Text = strTextToAdd
                                End Select

                                labelIndex += 1
                        End Select
                    Next
                Else
                    ' Without weekend exclusion the headers are simply seven consecutive days from
                    ' the start date.
                    lblDay1.Text = Format(dteStartDate, "dddd") & vbCrLf & Format(dteStartDate, Variables.TELLERAUser.FormatDateShort)
                    lblDay2.Text = Format(dteStartDate.AddDays(1), "dddd") & vbCrLf & Format(dteStartDate.AddDays(1), Variables.TELLERAUser.FormatDateShort)
                    lblDay3.Text = Format(dteStartDate.AddDays(2), "dddd") & vbCrLf & Format(dteStartDate.AddDays(2), Variables.TELLERAUser.FormatDateShort)
                    lblDay4.Text = Format(dteStartDate.AddDays(3), "dddd") & vbCrLf & Format(dteStartDate.AddDays(3), Variables.TELLERAUser.FormatDateShort)
                    lblDay5.Text = Format(dteStartDate.AddDays(4), "dddd") & vbCrLf & Format(dteStartDate.AddDays(4), Variables.TELLERAUser.FormatDateShort)
                    lblDay6.Text = Format(dteStartDate.AddDays(5), "dddd") & vbCrLf & Format(dteStartDate.AddDays(5), Variables.TELLERAUser.FormatDateShort)
                    lblDay7.Text = Format(dteStartDate.AddDays(6), "dddd") & vbCrLf & Format(dteStartDate.AddDays(6), Variables.TELLERAUser.FormatDateShort)
                End If
            End If

            SetAutoScrollPosition()

            dvwBuildingHours = BuildingHours()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub


    ''' <summary>
    ''' Fills the left-hand list with one header label per building and one label per room, or one
    ''' per instructor in instructor mode, and colours each one by whether dvwBookings has rows for
    ''' it. When a full redraw is not needed, the existing labels are found by position and only
    ''' their colours change. Window redrawing is frozen for the whole pass and re-enabled in
    ''' Finally, which also runs on the early Exit Sub.
    ''' </summary>
    Private Sub FillRooms()

        Dim lblRoom As BookRoomLabel = Nothing
        Dim lblRoomSetup As BookRoomLabel = Nothing
        Dim lblCurrentBuilding As BookRoomLabel = Nothing
        Dim i As Integer = 0
        Dim dr As DataRowView
        Dim strCurrentBuilding As String = String.Empty
        Dim intBuildingRoomCount As Integer
        Dim intRoomY As Integer
        Dim intPanelRoomWidth As Integer
        Dim sngWidth As Single
        Dim blnRedrawRoomsTemp As Boolean
        Dim blnResizeBookTemp As Boolean
        Dim lblSetups As New List(Of BookRoomLabel)
        Dim objroomSetup As BookRoomLabel
        Dim dt As DataTable
        Dim newrow As DataRow
        Dim textSize As SizeF
        Dim g As Graphics = Nothing

        Try
            SuspendLayout()
            lblCapacity.Visible = Variables.TELLERAUser.AcademicBookShowCapacity AndAlso Not rdoInstructor.Checked
            Cursor = Cursors.WaitCursor

            'freeze window redrawing
            SendMessage(Handle, WM_SETREDRAW, 0, 0)

            'make sure panel is visible in case we turned it off using FocusOnInstructor (need this if user changes settings)
            Me.pnlBookingsBody.Visible = True

            ' Stays set while the book is being filled. Finally always clears it, even after an
            ' error or early exit.
            blnFillingBook = True

            'evaluates whether all of the rooms should be redrawn, or if only the 
            'bookings need to be refreshed, which greatly improves performance
            blnRedrawRoomsTemp = (blnRedrawRooms OrElse Not (intBuildingID = mcbBuilding.SelectedValue) OrElse rdoInstructor.Checked)
            blnResizeBookTemp = (blnResetBook OrElse blnRedrawRooms)

            g = CreateGraphics()

            'update the building and room positions
            For Each lblCurrentBuilding In alblBuildings
                With lblCurrentBuilding
                    .Top -= 4
                End With
            Next

            '****************************************
            'SET UP THE ROOMS PANEL
            '****************************************

            'don't need to run this part unless we're redrawing rooms
            If blnRedrawRoomsTemp Then

                'set up the room panel callout
                InitializeTempRoomPanel()
                pnlRoomsBody.Visible = True

                alblBuildings.Clear()

                'if we're in instructor mode and are not redrawing, then we need to exit before the loop in 
                'order not to clear the highlighted teacher and start loading like you just baught a new computer
                'when you have 16gig of RAM on i7 :)
                If Not rdoInstructor.Checked OrElse blnRedrawRooms Then
                    lblHighlightedRoom = Nothing
                    intHighlightedRoomID = 0
                End If

            End If

            Cursor = Cursors.WaitCursor

            ' When "all buildings" (-1) is selected but the user may not view all buildings, the
            ' selection is cleared and the fill stops. Finally still re-enables the header, clears
            ' blnFillingBook and restores the cursor.
            If mcbBuilding.SelectedValue = -1 AndAlso Not Variables.TELLERAUser.AcademicBookViewAllBuildings Then
                mcbBuilding.SelectedIndex = -1
                'unfreeze window redrawing
                SendMessage(Handle, WM_SETREDRAW, 1, 0)
                Invalidate(True)
                Exit Sub
            End If

            GetBookData()

            'get the booking counts
            intBookingCount = 0

            If Not dvwRooms Is Nothing Then
                ' The one-column table gets one empty row for each label placed, including
                ' building headers and the trailing blank. The grid bound to it therefore has a
                ' row behind every label.
                dt = New DataTable("Data")
                dt.Columns.Add("Empty")

                ' Building headers are emitted whenever the Building value changes between
                ' consecutive rows. dvwRooms must therefore keep each building's rooms together,
                ' or a building would get more than one header.
                For Each dr In dvwRooms
                    i += 1

                    'new building
                    If blnRedrawRoomsTemp Then
                        If Not (strCurrentBuilding = dr("Building")) Then
                            strCurrentBuilding = dr("Building")

                            ' The room count of the previous building is only known once the next
                            ' building starts. The last building's count is set after the final
                            ' row instead.
                            If lblCurrentBuilding IsNot Nothing Then
                                lblCurrentBuilding.RoomCount = intBuildingRoomCount
                            End If

                            intBuildingRoomCount = 0

                            lblRoom = NewRoomLabel(True)

                            If Variables.TELLERAUser.AcademicBookBuildingDisplay = TELLERA.Common.Constants.BuildingDisplay.BuildingCode AndAlso Nz(dr("BuildingCode"), String.Empty) <> String.Empty Then
                                ' A single ampersand in label text is treated as a mnemonic
                                ' prefix, so it is doubled to display literally.
                                lblRoom.Text = dr("BuildingCode").ToString.Replace("&", "&&")
                            Else
                                lblRoom.Text = dr("BuildingDescription").ToString.Replace("&", "&&")
                            End If

                            ' The zone abbreviation is added only when more than one time zone is
                            ' on offer, and only in room mode.
                            If mcbTimeZone.DataSource.Count > 1 AndAlso Nz(dr("TimeZoneAbbreviation"), String.Empty) <> String.Empty AndAlso _
                                Not rdoInstructor.Checked Then
                                lblRoom.Text &= " (" & dr("TimeZoneAbbreviation") & ")"
                            End If

                            lblRoom.Top = intRoomY - 4
                            lblRoom.Name = "lblRoomBuilding" & dr("BuildingID")
                            lblRoom.BuildingID = dr("BuildingID")
                            lblRoom.HeaderLabel = True

                            lblCurrentBuilding = lblRoom

                            AddHandler lblCurrentBuilding.Paint, AddressOf pnlBookingsBody_Paint
                            alblBuildings.Add(lblCurrentBuilding)

                            pnlRoomsTemp.Controls.Add(lblRoom)

                            newrow = dt.NewRow
                            newrow(0) = String.Empty
                            dt.Rows.Add(newrow)


                            'get the room label width
                            textSize = g.MeasureString(lblRoom.Text & "xx", lblRoom.Font, 500)
                            sngWidth = textSize.Width

                            If sngWidth < 130 Then sngWidth = 130

                            If rdoInstructor.Checked Then
                                If sngWidth > intPanelRoomWidth Then intPanelRoomWidth = sngWidth
                            Else
                                If sngWidth + lblCapacity.Width > intPanelRoomWidth Then intPanelRoomWidth = sngWidth + lblCapacity.Width
                            End If

                            intRoomY += intRoomLabelHeight
                        End If


                        ' The leading five spaces indent room names under their building header.
                        lblRoom = NewRoomLabel()

                        'set the values for the label as a filter for the Naviblock
                        If Variables.TELLERAUser.AcademicBookBuildingDisplay = TELLERA.Common.Constants.BuildingDisplay.BuildingCode AndAlso Nz(dr("BuildingCode"), String.Empty) <> String.Empty Then
                            lblRoom.Building = dr("BuildingCode")
                        Else
                            lblRoom.Building = dr("BuildingDescription")
                        End If

                        If Variables.TELLERAUser.AcademicBookRoomDisplay = TELLERA.Common.Constants.RoomDisplay.Code Then
                            lblRoom.Text = Space(5) & dr("Room").ToString.Replace("&", "&&")
                        Else
                            lblRoom.Text = Space(5) & dr("Description").ToString.Replace("&", "&&")
                        End If

                        lblRoom.BuildingCode = dr("BuildingCode")
                        lblRoom.BuildingDescription = dr("BuildingDescription")
                        lblRoom.RoomCode = dr("Room")
                        lblRoom.RoomDescription = dr("Description")

                        lblRoom.Top = intRoomY
                        lblRoom.Name = "lblRoom" & dr("ID")
                        lblRoom.BuildingID = dr("BuildingID")
                        lblRoom.RoomID = dr("ID")
                        lblRoom.RoomType = dr("RoomType")
                        lblRoom.RoomAccess = CBool(dr("RoomAccess"))
                        lblRoom.ComboRoomComponent = CBool(dr("ComboRoomComponent"))
                        lblRoom.TimeZoneID = CInt(dr("TimeZoneID"))

                        AddHandler lblRoom.Paint, AddressOf pnlBookingsBody_Paint
                        AddHandler lblRoom.MouseMove, AddressOf lblRoom_MouseMove
                        AddHandler lblRoom.MouseLeave, AddressOf lblRoom_MouseLeave

                        'maybe a bit overkill; MouseDoubleClick seems golden, but for some reason we're not getting the event
                        'this work around does double-click detection
                        AddHandler lblRoom.MouseDown, AddressOf lblRoom_MouseDown

                        If Variables.TELLERAUser.AcademicBookShowCapacity AndAlso Not rdoInstructor.Checked Then
                            lblRoomSetup = NewRoomSetupLabel()
                            lblRoomSetup.Left = lblCapacity.Left
                            ' A positive MinCapacity shows as a range, so 20 and 50 display "20 -
                            ' 50". A positive Capacity alone shows as that number, and otherwise
                            ' the label is left blank.
                            If Nz(dr("MinCapacity"), 0) > 0 Then
                                lblRoomSetup.Text = dr("MinCapacity") & " - " & dr("Capacity")
                            ElseIf Nz(dr("Capacity"), 0) > 0 Then
                                lblRoomSetup.Text = dr("Capacity")
                            End If
                            lblRoomSetup.Top = intRoomY
                            lblRoomSetup.Name = "lblRoomSetup" & dr("ID")
                            lblRoomSetup.BuildingID = dr("BuildingID")
                            lblRoomSetup.RoomID = dr("ID")
                            lblRoomSetup.RoomType = dr("RoomType")
                            lblRoomSetup.RoomAccess = CBool(dr("RoomAccess"))
                            lblRoomSetup.ComboRoomComponent = CBool(dr("ComboRoomComponent"))
                            lblRoomSetup.Visible = Variables.TELLERAUser.AcademicBookShowCapacity
                            lblRoomSetup.TimeZoneID = lblRoom.TimeZoneID
                            AddHandler lblRoomSetup.Paint, AddressOf pnlBookingsBody_Paint
                            AddHandler lblRoomSetup.MouseMove, AddressOf lblRoom_MouseMove
                            AddHandler lblRoomSetup.MouseLeave, AddressOf lblRoom_MouseLeave
                            AddHandler lblRoomSetup.MouseDown, AddressOf lblRoom_MouseDown
                            lblSetups.Add(lblRoomSetup)
                            ' The room label and its capacity label reference each other, and both
                            ' carry the same handlers, so the pair can be treated as one row.
                            lblRoom.AssociatedLabels.Add(lblRoomSetup)
                            lblRoomSetup.AssociatedLabels.Add(lblRoom)
                        End If

                        pnlRoomsTemp.Controls.Add(lblRoom)

                        If Variables.TELLERAUser.AcademicBookShowCapacity AndAlso Not rdoInstructor.Checked Then

                            pnlRoomsTemp.Controls.Add(lblRoomSetup)
                            lblRoomSetup.BringToFront()
                        End If

                        newrow = dt.NewRow
                        newrow(0) = String.Empty
                        dt.Rows.Add(newrow)

                        intBuildingRoomCount += 1

                        'get the room label width
                        textSize = g.MeasureString(lblRoom.Text & "xx", lblRoom.Font, 500)
                        sngWidth = textSize.Width

                        If sngWidth < 130 Then sngWidth = 130

                        If rdoInstructor.Checked Then
                            If sngWidth > intPanelRoomWidth Then intPanelRoomWidth = sngWidth
                        Else
                            If sngWidth + lblCapacity.Width > intPanelRoomWidth Then intPanelRoomWidth = sngWidth + lblCapacity.Width
                        End If
                        'end new building
                    Else
                        ' The reuse path relies on the earlier full build having placed labels at
                        ' exactly these Y positions. It advances intRoomY by one label height per
                        ' building header and one per room to match.
                        lblRoom = CType(pnlRoomsTemp.GetChildAtPoint(New System.Drawing.Point(0, intRoomY)), BookRoomLabel)
                        'new building name
                        If Not (strCurrentBuilding = dr("Building")) Then
                            strCurrentBuilding = dr("Building")

                            intRoomY += intRoomLabelHeight

                            lblRoom = CType(pnlRoomsTemp.GetChildAtPoint(New System.Drawing.Point(0, intRoomY)), BookRoomLabel)
                        End If

                        intRoomY += intRoomLabelHeight

                    End If

                    ' The cutoff is six days (eight when weekends are excluded) plus
                    ' intDayStartHour + 24 hours after the start. With
                    ' a Monday 00:00 start and intDayStartHour 7 it is the following Monday 07:00.
                    ' In instructor mode the label's RoomID is compared with InstructorID.
                    Dim dteCutoff As Date = dteStartDate.AddDays(If(Variables.TELLERAUser.AcademicBookExcludeWeekends, 8, 6)).AddHours(intDayStartHour + 24)
                    ' Room mode only counts bookings the user can access or view. Instructor
                    ' labels hold the instructor's ID in RoomID.
                    If rdoRoom.Checked Then
                        'filter data for just this room
                        dvwBookings.RowFilter = "DisplayTimeBookingStart < '" & dteCutoff & "' AND (RoomAccess <> 0 OR RoomViewable <> 0) AND AssociatedRoomID = " & lblRoom.RoomID
                    Else
                        'filter data for just this teacher
                        dvwBookings.RowFilter = "DisplayTimeBookingStart < '" & dteCutoff & "' AND InstructorID = " & lblRoom.RoomID
                    End If

                    ' InitialForeColor keeps the label's baseline colour separately from
                    ' ForeColor, which the highlight below may override.
                    If dvwBookings.Count = 0 AndAlso Variables.TELLERAUser.AcademicBookHighlightEmptyRooms Then
                        lblRoom.InitialForeColor = Variables.TELLERAUser.AcademicBookHighlightEmptyRoomsColor
                        'highlight any empty rooms
                        lblRoom.ForeColor = Variables.TELLERAUser.AcademicBookHighlightEmptyRoomsColor
                        lblRoom.Font = fntRoomNoBookings
                    Else
                        lblRoom.InitialForeColor = pnlBookingsBody.ForeColor
                        lblRoom.ForeColor = pnlBookingsBody.ForeColor
                        lblRoom.Font = pnlBookingsBody.Font
                    End If

                    ' An intHighlightedRoomID of 0 means nothing is highlighted. The match also
                    ' refreshes lblHighlightedRoom to the label now holding the highlight.
                    If intHighlightedRoomID <> 0 AndAlso lblRoom.RoomID = intHighlightedRoomID Then
                        'highlight the selected teacher/room
                        lblRoom.ForeColor = RoomTextHighlightColor
                        lblRoom.BackColor = RoomHighlightColor
                        'save a reference to the label holding the room highlight
                        lblHighlightedRoom = lblRoom
                    End If

                    'if it's the last room, add an extra row so we get the borders in
                    If blnRedrawRoomsTemp Then
                        ' After the last room, a 14-pixel blank label and a matching grid row are
                        ' added. intRoomY then advances by 16, which sets the final panel height.
                        If i = dvwRooms.Count Then
                            If lblCurrentBuilding IsNot Nothing Then
                                lblCurrentBuilding.RoomCount = intBuildingRoomCount
                            End If

                            intRoomY += intRoomLabelHeight
                            lblRoom = NewRoomLabel()
                            lblRoom.Top = intRoomY
                            lblRoom.Height = 14
                            lblRoom.Name = "lblRoomBlank"
                            AddHandler lblRoom.Paint, AddressOf pnlBookingsBody_Paint

                            pnlRoomsTemp.Controls.Add(lblRoom)
                            newrow = dt.NewRow
                            newrow(0) = String.Empty
                            dt.Rows.Add(newrow)

                            intRoomY += 16
                        Else
                            intRoomY += intRoomLabelHeight
                        End If
                    End If

                Next

                ' The explicit redraw request is consumed here, so the next call only re-filters
                ' unless something asks again.
                blnRedrawRooms = False

                If blnRedrawRoomsTemp Then
                    Dim dv As New DataView()
                    dv.Table = dt

                    grdRoomsTemp.DataSource = dv

                    grdRoomsTemp.SendToBack()

                End If


            End If

            If blnRedrawRoomsTemp Then
                pnlRoomsBody.Height = intRoomY
            End If

            'update the building and room positions
            For Each lblCurrentBuilding In alblBuildings
                With lblCurrentBuilding
                    .Top += 4
                End With
            Next

            Application.DoEvents()

            ' With no labels measured, as on the reuse path or when there are no rooms, the
            ' default 130-pixel width is used.
            If intPanelRoomWidth = 0 Then intPanelRoomWidth = 130

            If blnRedrawRoomsTemp OrElse blnResizeBookTemp Then
                If blnRedrawRoomsTemp Then
                    pnlRoom.Width = intPanelRoomWidth

                    ' The grid's only column is widened to 2 pixels more than the rooms panel, and
                    ' only when its width differs.
                    If Not grdRoomsTemp.DataSource Is Nothing AndAlso grdRoomsTemp.TableStyles(0).GridColumnStyles(0).Width <> pnlRoomsBody.Width + 2 Then
                        grdRoomsTemp.TableStyles(0).GridColumnStyles(0).Width = pnlRoomsBody.Width + 2
                    End If

                    ' The computed width is remembered separately. A saved non-zero splitter
                    ' preference then overrides the splitter position.
                    intAutoSizeSplitterHPosition = pnlRoom.Width

                    If Variables.TELLERAUser.AcademicBookSplitterHPosition <> 0 Then splBook.SplitPosition = Variables.TELLERAUser.AcademicBookSplitterHPosition
                End If

            End If

            ' Stored so the next call can tell whether the building changed and a full rebuild is
            ' needed.
            intBuildingID = CInt(mcbBuilding.SelectedValue)
            mdtDate.BuildingID = intBuildingID

            'reset the scroll bar after the date is changed, unless we have just changed the buildings
            If Not blnRedrawRoomsTemp Then
                SetAutoScrollPosition()
            End If

            g.Dispose()
            ' Setting it to Nothing stops Finally from disposing the graphics object a second
            ' time. On an error, Finally disposes it instead.
            g = Nothing

            ' The subject dropdown opens only on the first instructor-mode fill, and the flag
            ' keeps it from reopening.
            If blnInstructorInitialLoad AndAlso rdoInstructor.Checked Then
                blnInstructorInitialLoad = False
                mcbSubjects.DroppedDown = True
            End If

            RaiseEvent Updated()

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            If g IsNot Nothing Then g.Dispose()
            pnlHeader.Enabled = True
            blnFillingBook = False

            'unfreeze window redrawing
            SendMessage(Handle, WM_SETREDRAW, 1, 0)

            Invalidate(True)
            ResumeLayout()
            FocusOnBook()
            Cursor = Cursors.Default
        End Try

        ' Capacity labels are realigned to the capacity header after layout resumes. lblSetups is
        ' empty unless capacity labels were created in this pass.
        Try
            'moved outside the try block because it was raising an exception sometimes...
            'no idea why, but it can just happen out here too
            If Not rdoInstructor.Checked Then

                For Each objroomSetup In lblSetups
                    objroomSetup.Left = lblCapacity.Left
                Next
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Enables tmrBookFocus instead of focusing directly, so the focus change happens on a later
    ''' timer tick.
    ''' </summary>
    Public Sub FocusOnBook()

        tmrBookFocus.Enabled = True

    End Sub
    Private Function NewRoomLabel() As BookRoomLabel

        Return NewRoomLabel(False)

    End Function
    ''' <summary>
    ''' Builds a bare label that is as wide as the rooms panel, anchored left and right so it
    ''' stretches with it, and as tall as lblRooms. The empty LinkArea means no text is link-styled.
    ''' Building headers also get BuildingLinkColor.
    ''' </summary>
    Private Function NewRoomLabel(ByVal blnIsBuilding As Boolean) As BookRoomLabel

        Dim lblRoom As New BookRoomLabel

        If blnIsBuilding Then
            lblRoom.ForeColor = BuildingLinkColor
        End If

        lblRoom.LinkArea = New System.Windows.Forms.LinkArea(0, 0)
        lblRoom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        lblRoom.Width = pnlRoomsBody.Width
        lblRoom.Height = lblRooms.Height
        lblRoom.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right

        Return lblRoom

    End Function


End Class
