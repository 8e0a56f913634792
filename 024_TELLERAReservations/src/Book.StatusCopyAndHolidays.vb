' Marks holidays on the book's header labels, rebuilds the month jump menus, refreshes the book,
' changes booking status, copies bookings, saves view preferences and layers shadow labels behind
' the selected booking. Most methods share form state: lblBooking is the selected booking label,
' intView is the current view, mdtDate holds the selected date and dvwHolidays holds holiday rows.
' ChangeStatus is the longest path. It packs the chosen booking IDs into XML and runs a stored
' procedure. It then reads the Changed flag of each result row to report conflicts and calls
' UpdatePAM for each changed row. RefreshBook ends most actions, running GetAutoScrollPosition and
' then FillBook unless an HTML editor has focus.
Partial Public Class Book
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Each header label is reset to its plain state before it is marked again, so calling this
    ''' repeatedly does not stack holiday text, colours or click handlers.
    ''' </summary>
    Private Sub SetHolidays()
        Try
            ' Header and subheader labels are merged into one list so that a single loop handles
            ' both kinds.
            Dim alblAll As New System.Collections.Generic.List(Of TELLERA.Common.Controls.BookHeaderLabel)

            For Each lbl As TELLERA.Common.Controls.BookHeaderLabel In alblHeaderLabels
                alblAll.Add(lbl)
            Next
            For Each lbl As TELLERA.Common.Controls.BookHeaderLabel In alblSubHeaderLabels
                alblAll.Add(lbl)
            Next

            For Each lbl As TELLERA.Common.Controls.BookHeaderLabel In alblAll
                ' Month header labels are skipped entirely and keep whatever text and colours they
                ' already have.
                If Not lbl.MonthHeader Then
                    lbl.Holiday = False
                    lbl.ForeColor = SystemColors.ControlText
                    lbl.BackColor = SystemColors.Control
                    ' A nonzero link start marks where the date text ended on an earlier pass, so
                    ' the appended holiday text is cut off. For "Mon 5 Jan Christmas" with link
                    ' start 10 and length 9, the length 19 reaches 10 + 9, so the text becomes
                    ' "Mon 5 Jan". The text is only cut while it still reaches the end of the
                    ' recorded link span.
                    If lbl.LinkArea.Start <> 0 Then
                        If lbl.Text.Length >= lbl.LinkArea.Start + lbl.LinkArea.Length Then
                            lbl.Text = Trim(lbl.Text.Substring(0, lbl.LinkArea.Start))
                        End If
                    End If
                    lbl.LinkArea = New System.Windows.Forms.LinkArea(0, 0)
                    ' The handler is removed before it may be added again below, so each label
                    ' holds at most one lblHoliday_LinkClicked subscription.
                    RemoveHandler lbl.LinkClicked, AddressOf lblHoliday_LinkClicked
                    Select Case intView
                        Case TELLERA.Common.Constants.BookView.Day
                            If Not dvwHolidays Is Nothing Then
                                ' The filter matches the date-only value of the label against the
                                ' [Date] column, and each label overwrites the filter on the
                                ' shared view.
                                dvwHolidays.RowFilter = "[Date] = '" & TELLERA.Common.Functions.DateOnly(lbl.DateTime) & "'"
                                ' One match shows that holiday's own description as a link, and
                                ' more than one match shows a generic link text instead.
                                If dvwHolidays.Count = 1 Then
                                    lbl.Holiday = True
                                    With lbl
                                        .Text = .Text & Space(1) & dvwHolidays(0).Item("Description")
                                    End With
                                    ' InStr is 1-based while LinkArea starts at 0, hence the minus
                                    ' one. In "Mon 5 Jan Christmas", InStr returns 11, so the link
                                    ' starts at 10 and spans the description's length.
                                    lbl.LinkArea = New System.Windows.Forms.LinkArea(InStr(lbl.Text, dvwHolidays(0).Item("Description")) - 1, dvwHolidays(0).Item("Description").Length)
                                    tipBook.SetToolTip(lbl, dvwHolidays(0).Item("Description"))
                                    AddHandler lbl.LinkClicked, AddressOf lblHoliday_LinkClicked
                                ElseIf dvwHolidays.Count > 1 Then
                                    lbl.Holiday = True
                                    With lbl
                                        .Text = .Text & Space(1) & "(Multiple Special Dates)"
                                    End With
                                    lbl.LinkArea = New System.Windows.Forms.LinkArea(InStr(lbl.Text, "(Multiple Special Dates)") - 1, "(Multiple Special Dates)".Length)
                                    tipBook.SetToolTip(lbl, "Click to view Special Dates")
                                    AddHandler lbl.LinkClicked, AddressOf lblHoliday_LinkClicked
                                End If
                            End If
                        ' Week and month views append no text to the label. They mark holidays
                        ' only with a green background, white text and a tooltip, so these labels
                        ' get no link click handler.
                        Case TELLERA.Common.Constants.BookView.Week
                            If Not dvwHolidays Is Nothing Then
                                dvwHolidays.RowFilter = "[Date] = '" & TELLERA.Common.Functions.DateOnly(lbl.DateTime) & "'"
                                If dvwHolidays.Count = 1 Then
                                    lbl.Holiday = True
                                    lbl.BackColor = Color.Green
                                    lbl.ForeColor = Color.White
                                    tipBook.SetToolTip(lbl, dvwHolidays(0).Item("Description"))
                                ElseIf dvwHolidays.Count > 1 Then
                                    lbl.Holiday = True
                                    lbl.BackColor = Color.Green
                                    lbl.ForeColor = Color.White
                                    tipBook.SetToolTip(lbl, "Right-click to view Special Dates")
                                End If
                            End If
                        Case TELLERA.Common.Constants.BookView.Month
                            If Not dvwHolidays Is Nothing Then
                                dvwHolidays.RowFilter = "[Date] = '" & TELLERA.Common.Functions.DateOnly(lbl.DateTime) & "'"
                                If dvwHolidays.Count = 1 Then
                                    lbl.Holiday = True
                                    lbl.BackColor = Color.Green
                                    lbl.ForeColor = Color.White
                                    tipBook.SetToolTip(lbl, dvwHolidays(0).Item("Description"))
                                ElseIf dvwHolidays.Count > 1 Then
                                    lbl.Holiday = True
                                    lbl.BackColor = Color.Green
                                    lbl.ForeColor = Color.White
                                    tipBook.SetToolTip(lbl, "Right-click to view Special Dates")
                                End If
                            End If
                    End Select
                End If
            Next
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Shows the holiday dialog for one date and building modally, owned by the MDI parent, and
    ''' disposes it once it closes.
    ''' </summary>
    Private Sub ViewHolidays(ByVal dte As Date, ByVal intHolidayBuildingID As Integer)
        Try
            Dim frm As New TELLERA.Common.BaseObjects.frmHolidays(dte, intHolidayBuildingID)
            frm.ShowDialog(Me.ParentForm.MdiParent)
            frm.Dispose()
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds both month drop-down menus from the selected date: "This Month", a separator, then
    ''' twelve months backward or forward. The menus are cleared first so repeated calls do not
    ''' append duplicates.
    ''' </summary>
    Private Sub SetMonths()
        Try
            Me.ctxPreviousMonths.MenuItems.Clear()
            Me.ctxNextMonths.MenuItems.Clear()
            Dim mnuNext As New MenuItem("This Month")
            AddHandler mnuNext.Click, AddressOf PreviousMonths_Click
            Me.ctxPreviousMonths.MenuItems.Add(mnuNext)
            mnuNext = New MenuItem("-")
            Me.ctxPreviousMonths.MenuItems.Add(mnuNext)
            mnuNext = New MenuItem("This Month")
            AddHandler mnuNext.Click, AddressOf NextMonths_Click
            Me.ctxNextMonths.MenuItems.Add(mnuNext)
            mnuNext = New MenuItem("-")
            Me.ctxNextMonths.MenuItems.Add(mnuNext)
            Dim i As Integer
            Dim dte As Date
            ' A month that falls in another year gets the year appended. When the selected date is
            ' in March, going back three months reaches December of the previous year and shows it
            ' with the year, while February shows only its name.
            For i = 1 To 12
                ' AddMonths clamps the day to the target month's length, which does not matter
                ' here because only the month and year are shown.
                dte = mdtDate.DateSelected.AddMonths(i * -1)
                If Year(dte) < Year(mdtDate.DateSelected) Then
                    mnuNext = New MenuItem(Format(dte, "MMMM") & " " & Year(dte).ToString)
                Else
                    mnuNext = New MenuItem(Format(dte, "MMMM"))
                End If
                AddHandler mnuNext.Click, AddressOf PreviousMonths_Click
                Me.ctxPreviousMonths.MenuItems.Add(mnuNext)
                dte = mdtDate.DateSelected.AddMonths(i)
                If Year(dte) > Year(mdtDate.DateSelected) Then
                    mnuNext = New MenuItem(Format(dte, "MMMM") & " " & Year(dte).ToString)
                Else
                    mnuNext = New MenuItem(Format(dte, "MMMM"))
                End If
                AddHandler mnuNext.Click, AddressOf NextMonths_Click
                Me.ctxNextMonths.MenuItems.Add(mnuNext)
            Next
            ' Attaching the rebuilt menus to the navigation items makes them the items' context
            ' menus.
            Me.mnuPreviousMonth.ContextMenu = Me.ctxPreviousMonths
            Me.mnuNextMonth.ContextMenu = Me.ctxNextMonths
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Returns early when the active control of the active MDI child is an HTML editor, because
    ''' moving focus to mnuRefresh below would take focus from that editor.
    ''' </summary>
    Public Sub RefreshBook()
        Try
            If Not Me.ParentForm.MdiParent Is Nothing Then
                Dim ctl As Control = Me.ParentForm.MdiParent.ActiveMdiChild.ActiveControl
                If Not ctl Is Nothing Then
                    If TypeOf ctl Is SpiceLogic.WinHTMLEditor.WinForm.WinFormHtmlEditor Then
                        Exit Sub
                    End If
                End If
            End If
            ' GetAutoScrollPosition runs before FillBook rebuilds the labels.
            Me.GetAutoScrollPosition()
            Me.mnuRefresh.Focus()
            Me.FillBook()
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    Private Sub ChangeStatus()
        Try
            ' The dialog starts from the reservation and the current status of the selected
            ' booking.
            Dim objForm As New TELLERA.Common.BaseObjects.frmChangeStatus(Me.lblBooking.ReservationID, Me.lblBooking.StatusID)
            objForm.DefaultUpdateReservationStatus = Me.lblBooking.SingleBooking
            If objForm.ShowDialog(Me.ParentForm.MdiParent) = Windows.Forms.DialogResult.OK Then
                Me.Cursor = Cursors.WaitCursor
                Dim objData As New TELLERA.Common.DataAccessComponent
                Dim objParams As System.Data.SqlClient.SqlParameterCollection = objData.ParameterCollection()
                Dim ds As DataSet
                Dim dtbData As DataTable
                ' Using the DataSet name "Bookings", the table name "Data" and the ID column
                ' mapped as an attribute makes GetXml produce Data elements with an ID attribute
                ' inside a Bookings element, and that text is what @BookingList receives.
                ds = New DataSet("Bookings")
                dtbData = ds.Tables.Add("Data")
                ds.Tables("Data").Columns.Add("ID", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
                Dim dr As DataRow
                ' When the dialog chose several bookings, the IDs come from its Bookings grid
                ' rows; otherwise only the selected label's booking is sent.
                If objForm.MultipleBookings Then
                    For Each r As DataGridViewRow In objForm.Bookings
                        dr = dtbData.NewRow()
                        dr.Item("ID") = r.Cells("ID").Value
                        dtbData.Rows.Add(dr)
                    Next
                Else
                    dr = dtbData.NewRow()
                    dr.Item("ID") = Me.lblBooking.BookingID
                    dtbData.Rows.Add(dr)
                End If
                objParams.Add("@BookingList", SqlDbType.NVarChar).Value = ds.GetXml
                objParams.Add("@StatusID", SqlDbType.Int).Value = objForm.StatusID
                ' The reconfirm and cancellation parameters are added only when they apply, so the
                ' procedure receives them only in those cases.
                If objForm.ReconfirmDate Then
                    objParams.Add("@ReconfirmDate", SqlDbType.DateTime).Value = objForm.StatusDate
                End If
                If objForm.StatusType = TELLERA.Common.Constants.BookingStatusType.Cancel Then
                    objParams.Add("@CancelBy", SqlDbType.NVarChar).Value = objForm.CancelledBy
                    objParams.Add("@CancelReason", SqlDbType.NVarChar).Value = objForm.CancelReason
                    objParams.Add("@CancelDate", SqlDbType.DateTime).Value = TELLERA.Common.Functions.GetNowOffSet()
                    objParams.Add("@CancelReasonID", SqlDbType.Int).Value = objForm.CancelReasonID
                End If
                objParams.Add("@UpdateReservationStatus", SqlDbType.Bit).Value = objForm.UpdateReservationStatus
                objParams.Add("@User", SqlDbType.NVarChar).Value = TELLERA.Common.Globals.Variables.TELLERAUser.Name
                objParams.Add("@UserID", SqlDbType.Int).Value = TELLERA.Common.Globals.Variables.TELLERAUser.ID
                ' Each result row carries an ID and a Changed flag. The rows below are read
                ' through repeated RowFilter changes on this one view.
                Dim dvwResults As System.Data.DataView = objData.Retrieve("tellera_RES_NavigatorTools_ChangeBooking_Status", "Date, Start, Room", objParams)
                ' The connection object is disposed once the results are in the view, and the code
                ' below reads only that view.
                objData.Dispose()
                objData = Nothing : objParams = Nothing

                ' For several bookings, a results window lists the unchanged rows. It appears
                ' unless the user chose to see only unchanged results and none exist.
                If objForm.MultipleBookings Then
                    dvwResults.RowFilter = "Changed = 0"
                    If TELLERA.Common.Globals.Variables.TELLERAUser.NavigatorToolsShowUnchangedResultsOnly = False OrElse dvwResults.Count > 0 Then
                        Dim frmResults As New frmNavigatorToolsResults("Change Booking Status", Me.lblBooking.ReservationID, dvwResults)
                        frmResults.MdiParent = Me.ParentForm.MdiParent
                        frmResults.Show()
                    End If
                Else
                    ' For a single booking, a conflict row for its ID stops the method early. The
                    ' book is refreshed, but no PAM update or success message follows, and Finally
                    ' still restores the cursor.
                    dvwResults.RowFilter = "ID = " & Me.lblBooking.BookingID & " AND Changed = 0"
                    If dvwResults.Count > 0 Then
                        System.Windows.Forms.MessageBox.Show("Booking could not be changed due to a conflict.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.RefreshBook()
                        objForm.Dispose()
                        Exit Sub
                    End If
                End If

                'Update PAM with new status if necessary
                If Me.lblBooking.PAMID <> String.Empty AndAlso objForm.StatusType = TELLERA.Common.Constants.BookingStatusType.Cancel Then
                    Dim blnCancelled As Boolean = False
                    dvwResults.RowFilter = "ID = " & Me.lblBooking.BookingID
                    If dvwResults.Count <> 0 Then blnCancelled = dvwResults(0).Item("AllCancelled")
                    ' One web user is loaded from the WebUserID of the first changed row and
                    ' reused for every later row.
                    Dim objWebUser As TELLERA.Configuration.WebUser = Nothing
                    Dim dtsDates As New System.Collections.Generic.List(Of DateTime)
                    Dim drvResult As DataRowView
                    Dim dgvr As DataGridViewRow
                    If objForm.MultipleBookings Then
                        ' This loop walks the selected rows of the dialog's Items grid.
                        For Each dgvr In objForm.Items.SelectedRows

                            ' Only rows the procedure reports as changed are forwarded. If the
                            ' data component's patch number is at least 201705190 and an
                            ' OutlookBooking column exists, rows must also have OutlookBooking =
                            ' 1.
                            dvwResults.RowFilter = "ID = " & dgvr.Cells("ID").Value & " AND Changed <> 0"
                            If TELLERA.Common.DataAccessComponent.PatchNumber >= 201705190 AndAlso dvwResults.Table.Columns.Contains("OutlookBooking") Then
                                dvwResults.RowFilter = dvwResults.RowFilter & " AND OutlookBooking = 1"
                            End If
                            If dvwResults.Count <> 0 Then
                                drvResult = dvwResults(0)
                                If objWebUser Is Nothing Then
                                    objWebUser = New TELLERA.Configuration.WebUser
                                    objWebUser.Load(drvResult.Item("WebUserID"))
                                End If
                                UpdatePAM(objWebUser, drvResult)
                            End If
                        Next
                    Else
                        dvwResults.RowFilter = "ID = " & Me.lblBooking.BookingID & " AND Changed <> 0"
                        If TELLERA.Common.DataAccessComponent.PatchNumber >= 201705190 AndAlso dvwResults.Table.Columns.Contains("OutlookBooking") Then
                            dvwResults.RowFilter = dvwResults.RowFilter & " AND OutlookBooking = 1"
                        End If
                        If dvwResults.Count <> 0 Then
                            drvResult = dvwResults(0)
                            If objWebUser Is Nothing Then
                                objWebUser = New TELLERA.Configuration.WebUser
                                objWebUser.Load(drvResult.Item("WebUserID"))
                            End If
                            UpdatePAM(objWebUser, drvResult)
                        End If
                    End If
                End If
                ' The book is refreshed after every applied change, and only a single-booking
                ' change gets the success message.
                RefreshBook()
                If objForm.MultipleBookings = False Then System.Windows.Forms.MessageBox.Show("Changes made successfully.", "Message", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            objForm.Dispose()
            objForm = Nothing
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        Finally
            ' The cursor is restored here so that the early Exit Sub and any error also reset the
            ' wait cursor.
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Builds a PAMUpdate from the web user's address and path and from one result row's
    ''' identifiers, room and times, then sends it.
    ''' </summary>
    Private Sub UpdatePAM(ByVal objWebUser As TELLERA.Configuration.WebUser, ByVal drvResult As DataRowView)
        Dim objPAM As New PAMUpdate
        objPAM.EmailAddress = objWebUser.EmailAddress
        objPAM.CustomPAMPath = objWebUser.CustomPAMPath
        objPAM.PAMID = drvResult.Item("PAMID")
        objPAM.CalendarUID = drvResult.Item("CalendarUID")
        objPAM.ReservationID = drvResult.Item("ReservationID")
        If Me.lblBooking.MultiLocationPAM Then
            ' A value of zero means the room list comes from all locations of this result row's
            ' booking. Otherwise the room comes from the referenced booking.
            If drvResult.Item("MultiLocationPAMLastBookingID") = 0 Then
                ' GetPAMLocations receives this result row's booking ID.
                objPAM.Room = TELLERA.Reservations.Functions.GetPAMLocations(drvResult.Item("ID"))
            Else
                Dim objBooking As New Booking
                ' The referenced booking is loaded fresh. A temporary room description, when set,
                ' is used as both room code and room text.
                objBooking.Load(drvResult.Item("MultiLocationPAMLastBookingID"))
                If objBooking.TempRoomDescription <> String.Empty Then
                    objPAM.Room = TELLERA.Common.Globals.Functions.PAMRoom(objBooking.Building, objBooking.BuildingCode, objBooking.TempRoomDescription, objBooking.TempRoomDescription)
                Else
                    objPAM.Room = TELLERA.Common.Globals.Functions.PAMRoom(objBooking.Building, objBooking.BuildingCode, objBooking.RoomCode, objBooking.Room)
                End If
            End If
        Else
            objPAM.Room = TELLERA.Common.Globals.Functions.PAMRoom(drvResult.Item("Building"), drvResult.Item("BuildingCode"), drvResult.Item("RoomCode"), drvResult.Item("RoomDescription"))
        End If
        ' The original and new GMT start are the same, because only the status changes and the
        ' times do not move. They are the result row's own, as each booking changed with the
        ' selected one has its own occurrence.
        objPAM.OriginalGMTStartDateTime = drvResult.Item("TimeEventStartGMT")
        objPAM.GMTStartDateTime = drvResult.Item("TimeEventStartGMT")
        objPAM.GMTEndDateTime = drvResult.Item("TimeEventEndGMT")
        ' Another booking changed with the selected one keeps its own times. For setup or teardown
        ' labels, the times come from the booking label they belong to, not from the setup or
        ' teardown block.
        If drvResult.Item("ID") <> Me.lblBooking.BookingID Then
            objPAM.StartDateTime = drvResult.Item("TimeEventStart")
            objPAM.EndDateTime = drvResult.Item("TimeEventEnd")
        ElseIf TypeOf Me.lblBooking Is TELLERA.Common.Controls.BookSetupTeardownLabel Then
            ' The setup or teardown label is cast to reach its owning booking label.
            objPAM.StartDateTime = CType(CType(Me.lblBooking, TELLERA.Common.Controls.BookSetupTeardownLabel).BookingLabel, TELLERA.Common.Controls.BookLabel).ActualStartDateTime
            objPAM.EndDateTime = CType(CType(Me.lblBooking, TELLERA.Common.Controls.BookSetupTeardownLabel).BookingLabel, TELLERA.Common.Controls.BookLabel).ActualEndDateTime
        Else
            objPAM.StartDateTime = Me.lblBooking.ActualStartDateTime
            objPAM.EndDateTime = Me.lblBooking.ActualEndDateTime
        End If

        ' The two flags are always opposite: the first is true for a single-location update and
        ' the second for a multi-location one.
        objPAM.Update(Not Me.lblBooking.MultiLocationPAM, Me.lblBooking.MultiLocationPAM)
    End Sub
    ''' <summary>
    ''' Copies the selected booking through the copy dialog and refreshes on OK. When resource
    ''' inventory checks are on, the new booking is loaded by the dialog's BookingID, so the
    ''' conflict report uses the copy's reservation and ID rather than the original's.
    ''' </summary>
    Private Sub CopyBooking()
        Try
            Dim objBooking As New Booking
            objBooking.Load(Me.lblBooking.BookingID)
            Dim objForm As New frmCopyBooking(objBooking)
            If objForm.ShowDialog(Me.ParentForm.MdiParent) = Windows.Forms.DialogResult.OK Then
                RefreshBook()
                If TELLERA.Common.Globals.Variables.TELLERASettings.CheckResourceInventory Then
                    objBooking = New Booking
                    objBooking.Load(objForm.BookingID)
                    TELLERA.Reservations.Functions.PrintResourceInventoryConflicts(Me.Parent, objBooking.ReservationID, objBooking.ID, True)
                End If
            End If
            objForm.Dispose()
            objForm = Nothing
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the current view choices into the global user object, and the startup mode is always
    ''' set to Multiple.
    ''' </summary>
    Private Sub SavePreferences()
        Try
            TELLERA.Common.Globals.Variables.TELLERAUser.BookStartupMode = TELLERA.Common.Constants.BuildingViewType.Multiple
            TELLERA.Common.Globals.Variables.TELLERAUser.BookViewType = Me.mcbBuilding.BuildingViewType
            ' The building ID is stored only when the building box shows text.
            If mcbBuilding.Text <> String.Empty Then
                TELLERA.Common.Globals.Variables.TELLERAUser.BookBuildingID = mcbBuilding.SelectedValue
            End If
            ' The time zone is left unchanged when the selection equals -9999.
            If Me.mcbTimeZone.SelectedValue <> -9999 Then
                TELLERA.Common.Globals.Variables.TELLERAUser.BookTimeZone = Me.mcbTimeZone.SelectedValue
            End If
            ' When the user starts on today, today's offset date is stored instead of the selected
            ' date.
            If TELLERA.Common.Globals.Variables.TELLERAUser.BookStartupGoToToday Then
                TELLERA.Common.Globals.Variables.TELLERAUser.BookDate = TELLERA.Common.Functions.GetTodayOffSet()
            Else
                TELLERA.Common.Globals.Variables.TELLERAUser.BookDate = Me.mdtDate.DateSelected
            End If
            TELLERA.Common.Globals.Variables.TELLERAUser.BookView = Me.mcbView.SelectedValue
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Only the day view uses shadows, and only when the user has not hidden them. Only Left and
    ''' Width are set, so both shadows line up horizontally with the selected booking and keep the
    ''' vertical placement they were created with.
    ''' </summary>
    Private Sub SetSelectedBookingShadow()
        Try
            If intView = TELLERA.Common.Constants.BookView.Day AndAlso Not TELLERA.Common.Globals.Variables.TELLERAUser.BookHideBookingShadow Then
                lblSelectedBookingShadowPrevious = Me.SelectedBookingShadowLabel(True)
                With lblSelectedBookingShadowPrevious
                    .Left = lblBooking.Left
                    .Width = lblBooking.Width
                End With
                lblSelectedBookingShadow = Me.SelectedBookingShadowLabel()
                With lblSelectedBookingShadow
                    .Left = lblBooking.Left
                    .Width = lblBooking.Width
                End With

                pnlBookingTemp.Controls.Add(lblSelectedBookingShadow)
                pnlBookingTemp.Controls.Add(lblSelectedBookingShadowPrevious)
                ' Each SendToBack moves a control behind all others in pnlBookingTemp, so the last
                ' call ends furthest back. After these loops the order from back to front is
                ' weekend labels, holiday labels, building-hours back labels, other building-hours
                ' labels, the previous shadow and the shadow, with every other control on top.
                lblSelectedBookingShadow.SendToBack()
                lblSelectedBookingShadowPrevious.SendToBack()
                For Each lblBackColor As TELLERA.Common.Controls.BookLabel In alblBuildingHours
                    If Not lblBackColor.Name.Contains("lblBookingBuildingHoursBackLabel") Then
                        lblBackColor.SendToBack()
                    End If
                Next
                For Each lblBackColor As TELLERA.Common.Controls.BookLabel In alblBuildingHours
                    If lblBackColor.Name.Contains("lblBookingBuildingHoursBackLabel") Then
                        lblBackColor.SendToBack()
                    End If
                Next
                For Each lblHoliday As TELLERA.Common.Controls.BookLabel In alblHolidayLabels
                    lblHoliday.SendToBack()
                Next
                For Each lblWeekend As TELLERA.Common.Controls.BookLabel In alblWeekendLabels
                    lblWeekend.SendToBack()
                Next
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

End Class
