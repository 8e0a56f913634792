' Handles the conflict, room-info and list-moving steps of the reservation wizard.
' GetConflictDetails queries the availability-conflicts procedure for the row picked in the
' conflict grid, using the search mode set by the radio buttons, and binds the result to the
' details grid. MoveDatesSpecificRoom marks dates as chosen or not in the shared room-dates view
' when one room is fixed. MoveRoomsBestFit assigns rooms to unfilled dates and keeps each room's
' remaining day count in step. Both move routines end by refreshing the list boxes and re-checking
' whether Next may be enabled.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Functions

Partial Public Class frmReservationWizard
    Inherits BaseObjects.GenericForm

#Region " Boxes / Dataviews / Datasets "

#End Region

#Region " Private Subs "

    ''' <summary>
    ''' Fills the details grid with the bookings that clash with the row picked in the conflict
    ''' grid. With no row picked the grid is cleared, and Exit Try still runs the Finally that
    ''' restores the cursor.
    ''' </summary>
    Private Sub GetConflictDetails()

        Try
            ' Lets pending UI messages be processed before the wait cursor is shown and the query
            ' runs.
            Application.DoEvents()
            Cursor.Current = Cursors.WaitCursor

            Dim dgvr As DataGridViewRow = dgvConflict.RowSelected
            If dgvr Is Nothing Then
                dgvConflictDetails.DataSource = Nothing
                Exit Try
            End If

            Dim dac As New DataAccessComponent
            Dim list As SqlClient.SqlParameterCollection = dac.ParameterCollection()

            ' Only one search mode is sent, and if no radio button is checked the parameter is
            ' left out.
            If rdoStandard.Checked Then
                list.Add("@SearchMode", SqlDbType.Int).Value = SearchMethod.Standard
            ElseIf rdoBestFit.Checked Then
                list.Add("@SearchMode", SqlDbType.Int).Value = SearchMethod.BestFit
            ElseIf rdoSpecificRoom.Checked Then
                list.Add("@SearchMode", SqlDbType.Int).Value = SearchMethod.SpecificRoom
            End If

            ' A specific-room search checks one date, taken from the first cell of the selected
            ' row, against the fixed room. Other modes send every wizard date as XML from dsDates,
            ' with the room taken from the row's ID cell.
            If rdoSpecificRoom.Checked Then
                list.Add("@RoomID", SqlDbType.Int).Value = intSpecificRoomID
                list.Add("@Date", SqlDbType.DateTime).Value = DateOnly(CType(dgvr.Cells(0).Value, Date))
            Else
                list.Add("@DateList", SqlDbType.NVarChar).Value = dsDates.GetXml
                list.Add("@RoomID", SqlDbType.Int).Value = dgvr.Cells("ID").Value
            End If

            list.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
            ' Setup and teardown parameters are sent only when the database reports a patch level
            ' at or above the one compared here.
            If DataAccessComponent.PatchNumber >= 201712130 Then
                list.Add("@UseRoomSetupTeardown", SqlDbType.Bit).Value = chkDefaultSetupTeardown.Checked
                ' Without the room's default setup and teardown, the window is widened: the start
                ' moves earlier by the setup amount and the end moves later by the teardown
                ' amount. In Hours mode each amount is multiplied by 60, so a 9:00 start with 1.5
                ' setup hours is sent as 7:30. Otherwise the box values are taken as minutes.
                If Not chkDefaultSetupTeardown.Checked Then
                    If cboSetupTeardown.Text = "Hours" Then
                        list.Add("@StartTime", SqlDbType.DateTime).Value = TimeOnly(DateAdd(DateInterval.Minute, -1 * (txtSetupHours.Value * 60), timStartTime.TimeSelected))
                        list.Add("@EndTime", SqlDbType.DateTime).Value = TimeOnly(DateAdd(DateInterval.Minute, (txtTeardownHours.Value * 60), timEndTime.TimeSelected))
                    Else
                        list.Add("@StartTime", SqlDbType.DateTime).Value = TimeOnly(DateAdd(DateInterval.Minute, -1 * txtSetupHours.Value, timStartTime.TimeSelected))
                        list.Add("@EndTime", SqlDbType.DateTime).Value = TimeOnly(DateAdd(DateInterval.Minute, txtTeardownHours.Value, timEndTime.TimeSelected))
                    End If
                Else
                    ' With the default checked, the flag above is true and both times are sent
                    ' unchanged.
                    list.Add("@StartTime", SqlDbType.DateTime).Value = timStartTime.TimeSelected
                    list.Add("@EndTime", SqlDbType.DateTime).Value = timEndTime.TimeSelected
                End If
            End If

            ' Results come back sorted by date, then start, then room.
            Dim dvw As DataView = dac.Retrieve("tellera_RES_Availability_Conflicts", "Date, Start, Room", list)
            dac.Dispose()
            list = Nothing

            dgvConflictDetails.DataSource = dvw
            ' The date header shows the row count. Columns 3, 4 and 6 take the site's own singular
            ' titles for building, room and group.
            dgvConflictDetails.Columns(0).HeaderText = "Date (" & dgvConflictDetails.Rows.Count & ")"
            dgvConflictDetails.Columns(3).HeaderText = Variables.TELLERASettings.BuildingTitleSingular
            dgvConflictDetails.Columns(4).HeaderText = Variables.TELLERASettings.RoomTitleSingular
            dgvConflictDetails.Columns(6).HeaderText = Variables.TELLERASettings.GroupTitleSingular

            ' Auto-sizing happens only when no saved column layout exists, so a user's widths are
            ' kept.
            If Not dgvConflictDetails.ColumnsSaved Then
                dgvConflictDetails.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvConflictDetails.AutoResizeColumn(3, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvConflictDetails.AutoResizeColumn(4, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvConflictDetails.AutoResizeColumn(6, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If
        Catch oEX As Exception
            ErrorHandler(oEX)
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Opens the room information dialog for the fixed room in specific-room mode, and otherwise
    ''' for the room selected in the available grid. A room ID of 0, as when nothing is selected,
    ''' opens nothing.
    ''' </summary>
    Private Sub GetRoomInfo()
        Dim intRoomID As Integer
        Try
            Dim dgvr As DataGridViewRow = dgvAvailable.RowSelected

            If rdoSpecificRoom.Checked Then
                intRoomID = intSpecificRoomID
            Else
                If dgvr IsNot Nothing Then intRoomID = CType(dgvr.Cells("ID").Value, Integer)
            End If

            If intRoomID <> 0 Then
                Dim frmRI As New frmRoomInfo(intRoomID)
                ' The dialog is shown modally over the MDI parent and disposed once it closes.
                frmRI.ShowDialog(MdiParent)
                frmRI.Dispose()
            End If
        Catch oEX As Exception
            ErrorHandler(oEX)
        End Try
    End Sub

    ''' <summary>
    ''' Marks dates in dvwRoomDates as chosen (Selected = 1) or not (Selected = 0) for a
    ''' specific-room search. Because dvw refers to the same view object, the row filter each branch
    ''' sets is still on dvwRoomDates when the method returns.
    ''' </summary>
    Private Sub MoveDatesSpecificRoom(ByVal intAction As ListAction)
        Try
            Cursor.Current = Cursors.WaitCursor
            Dim dvw As DataView = dvwRoomDates
            Dim strDateList = String.Empty

            Select Case intAction
                Case ListAction.All
                    dvw.RowFilter = String.Empty
                    For Each drv As DataRowView In dvw
                        drv("Selected") = 1
                    Next
                    ' When the view holds fewer rows than the calendar has selected dates, the
                    ' list boxes are refreshed here as well as at the end.
                    If dvw.Count < calCalendar.DatesSelected.Count Then SetListBoxes()
                Case ListAction.Add
                    For Each drv As DataGridViewRow In dgvAvailable.SelectedRows
                        ' Trailing non-digit characters are trimmed off the grid text until it
                        ' ends in a digit, so CDate gets a plain date. An empty string stops the
                        ' loop.
                        Dim strDate As String = CStr(drv.Cells(0).Value)
                        While Not IsNumeric(Strings.Right(strDate, 1)) AndAlso strDate <> String.Empty
                            strDate = strDate.Remove(strDate.Length - 1)
                        End While
                        Dim dt As Date = CDate(strDate)
                        ' Each date becomes a #month/day/year# literal, the date form a RowFilter
                        ' In list takes.
                        strDateList &= "#" & Month(dt) & "/" & DateAndTime.Day(dt) & "/" & Year(dt) & "#" & ","
                    Next
                    ' This drops the trailing comma. With no rows selected the string is empty
                    ' and nothing is changed.
                    If strDateList = String.Empty Then Exit Try
                    strDateList = Mid(strDateList, 1, strDateList.Length - 1)
                    dvw.RowFilter = "Date In (" & strDateList & ")"
                    For Each drv As DataRowView In dvw
                        drv("Selected") = 1
                    Next
                Case ListAction.Remove
                    For Each drv As DataGridViewRow In dgvSelected.SelectedRows
                        ' This branch parses dates the same way as Add, but clears the matched
                        ' dates from the selection.
                        Dim strDate As String = CType(drv.Cells(0).Value, String)
                        While Not IsNumeric(Strings.Right(strDate, 1)) AndAlso strDate <> String.Empty
                            strDate = strDate.Remove(strDate.Length - 1)
                        End While
                        Dim dt As Date = CDate(strDate)
                        strDateList &= "#" & Month(dt) & "/" & DateAndTime.Day(dt) & "/" & Year(dt) & "#" & ","
                    Next
                    If strDateList = String.Empty Then Exit Try
                    strDateList = Mid(strDateList, 1, strDateList.Length - 1)
                    dvw.RowFilter = "Date In (" & strDateList & ")"
                    For Each drv As DataRowView In dvw
                        drv("Selected") = 0
                    Next
                Case ListAction.RemoveAllOverride
                    ' Clearing the filter lets the loop reach every row, so all of them are
                    ' unselected.
                    dvw.RowFilter = Nothing
                    For Each drv As DataRowView In dvw
                        drv("Selected") = 0
                    Next
            End Select

            SetListBoxes()
            btnNext.Enabled = ValidatePanel()
        Catch oEX As Exception
            ErrorHandler(oEX)
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Assigns rooms to the wizard's dates in best-fit mode. dvw reads the Data table of dates,
    ''' whose RoomID stays null until a room is set. dvwRoomDatesDates lists the dates each room
    ''' offers, and dvwRoomDates holds each room's availability flag with its remaining and original
    ''' day counts.
    ''' </summary>
    Private Sub MoveRoomsBestFit(ByVal intAction As ListAction)

        Try
            Cursor.Current = Cursors.WaitCursor
            Dim i As Integer
            Dim dvw As New DataView
            Dim dt As Date
            Dim dtOriginal As Date
            Dim al As New ArrayList
            Dim alRooms As New ArrayList
            Dim dv As DataRowView, dvNew As DataRowView
            Dim gintProcessed As New List(Of Integer)

            dvw.Table = dsRoomDates.Tables("Data")

            Select Case intAction
                Case ListAction.Add
                    Dim dgvr As DataGridViewRow = dgvAvailable.RowSelected
                    ' Add takes the room picked in the available grid and walks every date it
                    ' offers.
                    dvwRoomDatesDates.RowFilter = "ID = " & dgvr.Cells("ID").Value
                    For Each dv In dvwRoomDatesDates
                        ' gintProcessed limits each room's alert to one message per call, even
                        ' though the room has a row for every date.
                        If Nz(dv("Alert"), String.Empty) <> String.Empty AndAlso Not gintProcessed.Contains(CType(dgvr.Cells("ID").Value, Integer)) Then
                            gintProcessed.Add(CType(dgvr.Cells("ID").Value, Integer))
                            MessageBox.Show(CType(dv("Alert"), String), Variables.TELLERASettings.RoomTitleSingular & " Alert", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                        dt = CDate(dv("Date"))
                        ' Only a date that still has no room is filled, so dates already given to
                        ' another room are skipped. The match compares date text in the user's
                        ' short date format.
                        dvw.RowFilter = "Date = '" & Format(dt, Variables.TELLERAUser.FormatDateShort) & "' AND RoomID Is Null"
                        If dvw.Count > 0 Then
                            al.Add(dt)
                            dvNew = dvw(0)
                            ' The display name is put in brackets, with the building code in front
                            ' when there is one.
                            If Nz(dv("BuildingCode"), String.Empty) = String.Empty Then
                                dvNew("Room") = "(" & dv("Room") & ")"
                            Else
                                dvNew("Room") = "(" & dv("BuildingCode") & " - " & dv("Room") & ")"
                            End If
                            dvNew("RoomID") = dv("ID")
                            i += 1
                        End If
                    Next
                    ' After filling, every available room that also offers a newly filled date
                    ' loses one day per such date, never going below zero, and the picked room is
                    ' included. A room offering two of three filled dates drops, for example, from
                    ' 4 to 2.
                    dvwRoomDates.RowFilter = "Available <> 0"
                    For Each dv In dvwRoomDates
                        alRooms.Add(dv("ID"))
                    Next
                    dvwRoomDatesDates.RowFilter = String.Empty
                    For Each dtOriginal In al
                        dvwRoomDatesDates.RowFilter = "Date = '" & Format(dtOriginal, Variables.TELLERAUser.FormatDateShort) & "'"
                        For Each dv In dvwRoomDatesDates
                            If alRooms.Contains(dv("ID")) Then
                                dvwRoomDates.RowFilter = "ID = " & dv("ID")
                                dvNew = dvwRoomDates.Item(0)
                                If dvNew("Days Available") > 0 Then dvNew("Days Available") -= 1
                            End If
                        Next
                    Next
                    ' Commits the count edits on the table behind dvwRoomDates.
                    dvwRoomDates.Table.AcceptChanges()

                Case ListAction.Remove
                    For Each drv As DataGridViewRow In dgvSelected.SelectedRows
                        ' Rows without a room are skipped, so only dates that actually held a room
                        ' are freed.
                        If Not Nz(drv.Cells("RoomID").Value, 0) = 0 Then
                            dt = CDate(drv.Cells(0).Value)
                            al.Add(dt)
                            ' The Data row is matched by date and by the room ID in the grid's
                            ' third column, then emptied.
                            dvw.RowFilter = "Date = '" & Format(dt, Variables.TELLERAUser.FormatDateShort) & "' AND RoomID = " & drv.Cells(2).Value
                            If dvw.Count > 0 Then
                                dvNew = dvw(0)
                                dvNew("Room") = "( )"
                                dvNew("RoomID") = DBNull.Value
                            End If
                            ' Every room offering the freed date is recorded so its count can be
                            ' restored below.
                            dvwRoomDatesDates.RowFilter = "Date = '" & Format(dt, Variables.TELLERAUser.FormatDateShort) & "'"
                            For Each dv In dvwRoomDatesDates
                                If Not alRooms.Contains(dv("ID")) Then alRooms.Add(dv("ID"))
                            Next
                        End If
                    Next

                    For Each dtOriginal In al
                        dvwRoomDatesDates.RowFilter = "Date = '" & Format(dtOriginal, Variables.TELLERAUser.FormatDateShort) & "'"
                        For Each dv In dvwRoomDatesDates
                            If alRooms.Contains(dv("ID")) Then
                                dvwRoomDates.RowFilter = "ID = " & dv("ID")
                                dvNew = dvwRoomDates.Item(0)
                                ' Remove adds back one day for every available room that offers a
                                ' freed date, up to its original count.
                                If dvNew("Available") <> 0 AndAlso dvNew("Days Available") < dvNew("OriginalDaysAvailable") Then dvNew("Days Available") += 1
                            End If
                        Next
                    Next

                Case ListAction.RemoveAllOverride
                    ' dvw has no filter here, so every date loses its room, and each available
                    ' room gets back its original day count.
                    For Each dvNew In dvw
                        dvNew("Room") = "( )"
                        dvNew("RoomID") = DBNull.Value
                    Next
                    dvwRoomDates.RowFilter = "Available <> 0"
                    For Each drv As DataRowView In dvwRoomDates
                        drv("Days Available") = drv("OriginalDaysAvailable")
                    Next
            End Select

            ' Host locations are refreshed only when the FMS integration licence key is present,
            ' and Next then follows ValidatePanel.
            SetListBoxes()
            If Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.FMSIntegration) Then SetHostLocations()
            btnNext.Enabled = ValidatePanel()
        Catch oEX As Exception
            ErrorHandler(oEX)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

#End Region

End Class
