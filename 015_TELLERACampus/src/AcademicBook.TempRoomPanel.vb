' Builds and resets the room, booking and hour-scale parts of the academic booking view. ClearBook
' rebuilds the room panel through InitializeTempRoomPanel when the selected building differs from
' intBuildingID or blnRedrawRooms is set. It then disposes every booking label and empties the
' building-hours list. SetStartHour reads the user's start hour and writes 25 hour captions into
' lblHour0 to lblHour24. NewRoomSetupLabel returns a room label sized from lblCapacity and
' lblRooms.
Partial Public Class AcademicBook
    Inherits System.Windows.Forms.UserControl


#Region " Const "

#End Region

#Region " Declarations "


#End Region

#Region " Functions "

    ''' <summary>
    ''' The label is right-aligned and anchored top-right, with its width taken from lblCapacity and
    ''' its height from lblRooms so it lines up with those columns. The zero-length LinkArea leaves
    ''' no text acting as a link, and InitialForeColor is set to the same grey as ForeColor.
    ''' </summary>
    Private Function NewRoomSetupLabel() As Common.Controls.BookRoomLabel

        Dim lbl As New Common.Controls.BookRoomLabel
        lbl.LinkArea = New Windows.Forms.LinkArea(0, 0)
        lbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        lbl.Width = lblCapacity.Width
        lbl.Height = lblRooms.Height
        lbl.Anchor = Windows.Forms.AnchorStyles.Right Or Windows.Forms.AnchorStyles.Top
        lbl.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        lbl.InitialForeColor = System.Drawing.SystemColors.ControlDarkDark
        Return lbl

    End Function

#End Region

#Region " Subs "

    ''' <summary>
    ''' Any earlier panel and grid are disposed first, so repeated calls replace them rather than
    ''' stacking new controls in pnlRoomsBody. The grid is disabled and shows one column with no
    ''' headers or caption. It fills its panel, which in turn fills pnlRoomsBody. Exceptions go to
    ''' ErrorHandler instead of reaching the caller.
    ''' </summary>
    Private Sub InitializeTempRoomPanel()

        Try

            If Me.pnlRoomsTemp IsNot Nothing Then Me.pnlRoomsTemp.Dispose()

            If Me.grdRoomsTemp IsNot Nothing Then Me.grdRoomsTemp.Dispose()

            Me.pnlRoomsTemp = New System.Windows.Forms.Panel
            Me.pnlRoomsTemp.Dock = System.Windows.Forms.DockStyle.Fill
            Me.pnlRoomsTemp.BackColor = System.Drawing.SystemColors.Control
            Me.pnlRoomsTemp.Location = New System.Drawing.Point(0, 0)


            Me.grdRoomsTemp = New TELLERA.Common.Controls.DataGrid
            Me.grdRoomsTemp.AllowNavigation = False
            Me.grdRoomsTemp.AllowSorting = False
            Me.grdRoomsTemp.AlternatingBackColor = System.Drawing.SystemColors.ControlDark
            Me.grdRoomsTemp.AutoSizeGridColumns = False
            Me.grdRoomsTemp.BackColor = System.Drawing.SystemColors.ControlDark
            Me.grdRoomsTemp.BackgroundColor = System.Drawing.SystemColors.ControlLightLight
            Me.grdRoomsTemp.BorderStyle = System.Windows.Forms.BorderStyle.None
            Me.grdRoomsTemp.CaptionVisible = False
            Me.grdRoomsTemp.CheckBoxColumns = Nothing
            Me.grdRoomsTemp.ColumnHeadersVisible = False
            Me.grdRoomsTemp.ColumnsVisible = 1
            Me.grdRoomsTemp.DataMember = ""
            Me.grdRoomsTemp.DateColumns = Nothing
            Me.grdRoomsTemp.DateFormat = Nothing
            Me.grdRoomsTemp.DecimalColumns = Nothing
            Me.grdRoomsTemp.DecimalPlaces = 2
            Me.grdRoomsTemp.Dock = System.Windows.Forms.DockStyle.Fill
            Me.grdRoomsTemp.Enabled = False
            Me.grdRoomsTemp.FlatMode = True
            Me.grdRoomsTemp.GridLineColor = System.Drawing.SystemColors.ControlLightLight
            Me.grdRoomsTemp.HeaderForeColor = System.Drawing.SystemColors.ControlText
            Me.grdRoomsTemp.Location = New System.Drawing.Point(0, 0)
            Me.grdRoomsTemp.LockedColumns = Nothing
            Me.grdRoomsTemp.MoneyColumns = Nothing
            Me.grdRoomsTemp.NumberMinimumValue = 0
            Me.grdRoomsTemp.NumberMinimumValueColumns = Nothing
            Me.grdRoomsTemp.ParentRowsVisible = False
            Me.grdRoomsTemp.PercentColumns = Nothing
            Me.grdRoomsTemp.PreferredColumnWidth = 122
            Me.grdRoomsTemp.PreferredRowHeight = 26
            Me.grdRoomsTemp.RowHeadersVisible = False
            Me.grdRoomsTemp.SelectPreviousCell = False
            Me.grdRoomsTemp.TimeColumns = Nothing
            Me.grdRoomsTemp.TimeFormat = Nothing

            Me.pnlRoomsTemp.Controls.Add(Me.grdRoomsTemp)

            Me.pnlRoomsBody.Controls.Add(Me.pnlRoomsTemp)

        Catch ex As Exception

            TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        End Try

    End Sub

    Private Sub ClearBook()

        ' Pending messages are processed before the wait cursor is shown. Painting is then
        ' switched off with WM_SETREDRAW 0, so the disposals below do not repaint one at a time.
        ' This method never turns redraw back on or resets the cursor.
        Application.DoEvents()
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        SendMessage(Me.Handle, Constants.WM_SETREDRAW, 0, 0)

        Dim ctlControl As Windows.Forms.Control
        Dim intControl As Integer
        Dim alblTemp As List(Of Windows.Forms.Label)

        alblTemp = New List(Of Windows.Forms.Label)

        ' The existing room panel is kept unless the building changed or a redraw was requested.
        If Not CBool(intBuildingID = mcbBuilding.SelectedValue) OrElse blnRedrawRooms = True Then
            Me.InitializeTempRoomPanel()
        End If

        ' The list is emptied after disposal, so no disposed label stays referenced.
        For Each ctlControl In alblBookingLabels
            ctlControl.Dispose()
            ctlControl = Nothing
        Next
        alblBookingLabels.Clear()

        ' Matches are gathered first and disposed afterwards, because disposing a child control
        ' removes it from pnlBookingsBody.Controls and would change the collection during
        ' enumeration. A control matches if "lblBooking" appears anywhere in its name.
        For Each ctlControl In Me.pnlBookingsBody.Controls
            If InStr(ctlControl.Name, "lblBooking") <> 0 Then alblTemp.Add(ctlControl)
        Next

        If alblTemp.Count > 0 Then
            For intControl = alblTemp.Count - 1 To 0 Step -1
                ctlControl = alblTemp.Item(intControl)
                ctlControl.Dispose()
                ctlControl = Nothing
            Next
        End If

        alblTemp.Clear()
        alblTemp = Nothing

        ' The list is only cleared; its items are not disposed here.
        alblBuildingHours.Clear()

    End Sub

    Private Sub SetStartHour()

        Dim CurrentHour As Date
        Dim CurrentDate As Date
        Dim Counter As Integer
        Dim Label As Windows.Forms.Label = Nothing

        Me.intDayStartHour = TELLERA.Common.Globals.Variables.TELLERAUser.AcademicBookStartHour

        CurrentDate = TELLERA.Common.Functions.GetTodayOffSet()
        CurrentHour = CurrentDate.AddHours(Me.intDayStartHour)

        ' Each of the 25 labels gets the hour one step after the previous one. The first is the
        ' user's AcademicBookStartHour added to the date from GetTodayOffSet, so the scale wraps
        ' past midnight. For example, if that date is at midnight and the start hour is 7,
        ' lblHour0 shows hour 7, lblHour17 shows hour 0 and lblHour24 shows hour 7 again.
        For Counter = 0 To 24
            Select Case Counter
                Case 0
                    Label = Me.lblHour0
                Case 1
                    Label = Me.lblHour1
                Case 2
                    Label = Me.lblHour2
                Case 3
                    Label = Me.lblHour3
                Case 4
                    Label = Me.lblHour4
                Case 5
                    Label = Me.lblHour5
                Case 6
                    Label = Me.lblHour6
                Case 7
                    Label = Me.lblHour7
                Case 8
                    Label = Me.lblHour8
                Case 9
                    Label = Me.lblHour9
                Case 10
                    Label = Me.lblHour10
                Case 11
                    Label = Me.lblHour11
                Case 12
                    Label = Me.lblHour12
                Case 13
                    Label = Me.lblHour13
                Case 14
                    Label = Me.lblHour14
                Case 15
                    Label = Me.lblHour15
                Case 16
                    Label = Me.lblHour16
                Case 17
                    Label = Me.lblHour17
                Case 18
                    Label = Me.lblHour18
                Case 19
                    Label = Me.lblHour19
                Case 20
                    Label = Me.lblHour20
                Case 21
                    Label = Me.lblHour21
                Case 22
                    Label = Me.lblHour22
                Case 23
                    Label = Me.lblHour23
                Case 24
                    Label = Me.lblHour24
            End Select

            ' In 12-hour mode, an hour above BookFifteenMinuteTicks is shown with that value
            ' subtracted. An hour equal to it shows "12p", and hour 0 shows "12a". 24-hour mode
            ' prints two digits, or "12" and "00" for those two cases.
            If CurrentHour.Hour > BookFifteenMinuteTicks Then
                If TELLERA.Common.Globals.Variables.TELLERAUser.MilitaryTime Then
                    Label.Text = Format(CurrentHour.Hour, "00")
                Else
                    Label.Text = CStr(CurrentHour.Hour - BookFifteenMinuteTicks)
                End If
            ElseIf CurrentHour.Hour = BookFifteenMinuteTicks Then
                If TELLERA.Common.Globals.Variables.TELLERAUser.MilitaryTime Then
                    Label.Text = "12"
                Else
                    Label.Text = "12p"
                End If
            ElseIf CurrentHour.Hour = 0 Then
                If TELLERA.Common.Globals.Variables.TELLERAUser.MilitaryTime Then
                    Label.Text = "00"
                Else
                    Label.Text = "12a"
                End If
            Else
                If TELLERA.Common.Globals.Variables.TELLERAUser.MilitaryTime Then
                    Label.Text = Format(CurrentHour.Hour, "00")
                Else
                    ' In 12-hour mode, the remaining hours show as a plain number with no suffix.
                    Label.Text = CStr(CurrentHour.Hour)
                End If
            End If

            CurrentHour = CurrentHour.AddHours(1)
        Next

    End Sub

#End Region

End Class
