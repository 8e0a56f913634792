' Runs a wizard that assigns a time zone to each building and then converts stored local booking
' and building-hour times to GMT. FillForm loads the buildings into the shared dvwBuildings view.
' AssignTimeZone edits that view only in memory. MoveNext switches from the first page to the
' single-zone or multi-zone panel, and on Finish calls UpdateDatabase. UpdateDatabase validates
' the choices, writes the zones, removes bookings the user agrees to delete, converts status
' colors, computes GMT times and marks the conversion done. Up to the Finish step nothing reaches
' the database, so going back or cancelling loses only the in-memory assignments.
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.DataAccessComponent
Imports System.Data.SqlClient

Partial Public Class frmGMTConversion

#Region " Class Level Declarations "

    ''' <summary>
    ''' Loaded by Buildings, edited row by row in AssignTimeZone, then read in UpdateDatabase, which
    ''' also disposes it once the building hours are converted.
    ''' </summary>
    Private dvwBuildings As DataView
    Private blnQuit As Boolean

    ''' <summary>
    ''' Holds one status row's ID and its two stored colors. The rows are collected first so that
    ''' the color updates run only after the status reader has been closed.
    ''' </summary>
    Private Structure stcStatus
        Dim ID As Integer
        Dim EventColor As Integer
        Dim ReservationColor As Integer
    End Structure

#End Region

#Region " Form Event Procedures "

    Private Sub frmGMTConversion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnSelectAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSelectAll.Click
        dgvBuildings.SelectAll()
        dgvBuildings.Focus()
        Return
    End Sub

    Private Sub btnUnselectAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUnselectAll.Click
        dgvBuildings.ClearSelection()
        dgvBuildings.Focus()
        Return
    End Sub

    Private Sub btnAssign_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAssign.Click
        AssignTimeZone()
    End Sub

    Private Sub btnNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.Click
        MoveNext()
    End Sub

    ''' <summary>
    ''' Both radio buttons share this handler. Setting Checked raises CheckedChanged again for the
    ''' other button, so the static flag makes those nested calls return at once instead of
    ''' recursing.
    ''' </summary>
    Private Sub rdoSingle_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoSingle.CheckedChanged, rdoMultiple.CheckedChanged
        Static blnChanged As Boolean

        Try
            If blnChanged = False Then
                blnChanged = True
                If sender Is rdoSingle Then
                    rdoSingle.Checked = True
                    rdoMultiple.Checked = False
                Else
                    rdoMultiple.Checked = True
                    rdoSingle.Checked = False
                End If
                blnChanged = False
            End If

        Catch ex As Exception
            ErrorHandler(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Returns to the first page. The current choice is read before the panels change and is
    ''' applied again afterwards, so the radio pair shows the same option the user left with.
    ''' </summary>
    Private Sub btnPrevious_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        Try
            Dim blnSingle As Boolean = rdoSingle.Checked

            pnlWizard1.Visible = True
            pnlSingle.Visible = False
            pnlMultiple.Visible = False
            btnPrevious.Visible = False

            btnNext.Text = "&Next >"
            If blnSingle Then
                rdoSingle.Checked = True
            Else
                rdoMultiple.Checked = True
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the chosen zone into every highlighted building in the in-memory view only. For
    ''' example, with 3 of 10 rows selected, each ID filters the view down to one row, and that
    ''' row's TimeZoneID and display text are set. The filter is then cleared so all 10 rows show
    ''' again, and the header reads "Building (10)".
    ''' </summary>
    Private Sub AssignTimeZone()
        Try
            If cboTimeZone.CheckValueSelected() = Common.Constants.EMSIDNothing Then
                cboTimeZone.Focus()
                Throw New Exception("Time Zone is required.", Variables.TELLERAException)
            End If

            If dgvBuildings.SelectedRows.Count = 0 Then
                dgvBuildings.Focus()
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            ' The selected IDs are read first: narrowing the grid's own view rebinds its rows.
            For Each objID As Object In dgvBuildings.SelectedRows.Cast(Of System.Windows.Forms.DataGridViewRow).Select(Function(dgr) dgr.Cells(2).Value).ToList()
                ' Cells(2) holds the building ID because the query's third column is ID. Filtering
                ' on it leaves at most one row in the view.
                dvwBuildings.RowFilter = "ID = " & objID

                If dvwBuildings.Count <> 0 Then
                    dvwBuildings(0)("TimeZoneID") = cboTimeZone.SelectedValue
                    dvwBuildings(0)("Time Zone") = cboTimeZone.Text
                End If
            Next

            ' Clearing the filter and rebinding is needed, or the grid would keep showing only the
            ' last building that was edited.
            dvwBuildings.RowFilter = String.Empty
            dgvBuildings.DataSource = dvwBuildings
            dgvBuildings.Columns(0).HeaderText = "Building (" & dgvBuildings.Rows.Count & ")"
            If dgvBuildings.ColumnsSaved = False Then
                dgvBuildings.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills both the returned view and the form field with the same view, sorted by description.
    ''' The left join keeps buildings that have no matching zone, and those show "(unassigned)" in
    ''' the Time Zone column. Only ID -10 and positive IDs are kept.
    ''' </summary>
    Private Function Buildings() As DataView
        Dim dacBuildings As New DataAccessComponent
        Dim dvwBuildings As DataView

        dvwBuildings = dacBuildings.Retrieve("SELECT tblBuilding.Description, CASE WHEN ISNULL(zstblTimeZone.TimeZoneID, 0) = 0 THEN '(unassigned)' ELSE zstblTimeZone.TimeZone END AS [Time Zone], tblBuilding.ID, tblBuilding.TimeZoneID FROM tblBuilding LEFT JOIN zstblTimeZone ON tblBuilding.TimeZoneID = zstblTimeZone.TimeZoneID WHERE ID = -10 OR ID > 0", Nothing)
        dvwBuildings.Sort = "Description"
        Me.dvwBuildings = dvwBuildings

        dacBuildings.Dispose()
        Buildings = dvwBuildings
    End Function

    ''' <summary>
    ''' Binds each time-zone combo to its own result from the list call, showing the short
    ''' description on the multi-zone page and the full description on the single-zone page. The
    ''' buildings grid header shows the row count. If any step fails, the error is reported and the
    ''' form closes.
    ''' </summary>
    Private Sub FillForm()
        Try
            cboTimeZone.DataSource = Common.List.TimeZones(True, False, False)
            cboTimeZone.DisplayMember = "ShortDescription"
            cboTimeZone.ValueMember = "ID"

            cboTimeZoneSingle.DataSource = Common.List.TimeZones(True, False, False)
            cboTimeZoneSingle.DisplayMember = "Description"
            cboTimeZoneSingle.ValueMember = "ID"

            dgvBuildings.DataSource = Buildings()

            dgvBuildings.Columns(0).HeaderText = "Building (" & dgvBuildings.Rows.Count & ")"
            If dgvBuildings.ColumnsSaved = False Then
                dgvBuildings.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

            rdoSingle.Text = "All " & Variables.TELLERASettings.BuildingTitlePlural & " are in the same time zone"
            rdoMultiple.Text = Variables.TELLERASettings.BuildingTitlePlural & " are in different time zones"

            ' The multi-zone option is offered only when the licence setting allows more than one
            ' zone; with a limit of 1, only the single-zone path is available.
            rdoMultiple.Enabled = Variables.TELLERASettings.TimeZoneLimit > 1

        Catch ex As Exception
            ErrorHandler(ex)
            Me.Close()

        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' On the first page, shows the panel that matches the chosen option, clears that panel's combo
    ''' and turns Next into Finish. On the second page, a click runs the conversion.
    ''' </summary>
    Private Sub MoveNext()
        Try
            If pnlWizard1.Visible Then
                pnlWizard1.Visible = False
                If rdoSingle.Checked Then
                    pnlSingle.Visible = True
                    cboTimeZoneSingle.SelectNothing()
                    Me.ActiveControl = cboTimeZoneSingle
                Else
                    pnlMultiple.Visible = True
                    cboTimeZone.SelectNothing()
                    Me.ActiveControl = cboTimeZone
                End If

                btnPrevious.Visible = True
                btnNext.Text = "&Finish"
            Else
                UpdateDatabase()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs every conversion step against the database in a fixed order. Zones are written first,
    ''' then orphaned and out-of-range bookings are removed, then colors are converted, then GMT
    ''' times are computed. A failure before blnUpdated is set keeps the wizard open so the user can
    ''' correct input. A failure after it closes the form with Cancel. Cancelling a delete prompt
    ''' exits early, but the zone writes already made stay in the database.
    ''' </summary>
    Private Sub UpdateDatabase()
        Dim blnUpdated As Boolean
        Dim blnFound As Boolean
        Try
            ' The filter selects buildings still at zone 0. It only blocks the multi-zone path,
            ' where each building must have been assigned through AssignTimeZone.
            dvwBuildings.RowFilter = "TimeZoneID = 0"
            If pnlMultiple.Visible Then
                If dvwBuildings.Count <> 0 Then
                    Throw New Exception("All Buildings must be assigned to a Time Zone.", Variables.TELLERAException)
                End If
            Else
                If cboTimeZoneSingle.CheckValueSelected() = Common.Constants.EMSIDNothing Then
                    cboTimeZoneSingle.Focus()
                    Throw New Exception("Time Zone is required.", Variables.TELLERAException)
                End If
            End If

            Cursor = Cursors.WaitCursor
            lblMsg.Visible = True
            Application.DoEvents()

            Dim drwBuilding As Data.DataRowView
            Dim dacUpdate As New DataAccessComponent

            ' NoTimeOut is raised before the long-running statements and is always cleared again
            ' in the Finally block.
            NoTimeOut = True
            If pnlMultiple.Visible Then
                ' The "TimeZoneID = 0" filter is dropped so that every building row is written,
                ' not only the unassigned ones.
                dvwBuildings.RowFilter = String.Empty
                For Each drwBuilding In dvwBuildings
                    dacUpdate.Execute("UPDATE tblBuilding SET TimeZoneID = " & CInt(drwBuilding("TimeZoneID")) & " WHERE ID = " & CInt(drwBuilding("ID")))
                Next 'drwBuilding
            Else
                ' The single-zone path applies the one chosen zone to buildings, to users that
                ' have no positive zone yet, to web templates and web users, and to the
                ' ServerTimeZone registry entry.
                dacUpdate.Execute("UPDATE tblBuilding SET TimeZoneID = " & CInt(cboTimeZoneSingle.SelectedValue) & " WHERE ID <> -1")
                dacUpdate.Execute("UPDATE tblUser SET TimeZoneID = " & CInt(cboTimeZoneSingle.SelectedValue) & " WHERE ID > 0 AND TimeZoneID <= 0")
                dacUpdate.Execute("UPDATE tblWebTemplate SET TimeZoneID = " & CInt(cboTimeZoneSingle.SelectedValue) & " WHERE TemplateID <> -1")
                dacUpdate.Execute("UPDATE sWebUser SET TimeZoneID = " & CInt(cboTimeZoneSingle.SelectedValue))

                ' DisplayValue is built from the zone name, then the abbreviation in parentheses
                ' when there is one, then " - " and the GMT text, and it is cut to 64 characters.
                dacUpdate.Execute("UPDATE dbo.tblRegistry SET Number = " & CInt(cboTimeZoneSingle.SelectedValue) _
                        & ", DisplayValue = LEFT((SELECT TimeZone + CASE WHEN Abbreviation IS NULL THEN '' ELSE ' (' + Abbreviation + ')' END + ' - ' + GMT FROM dbo.zstblTimeZone WHERE TimeZoneID = " _
                        & CInt(cboTimeZoneSingle.SelectedValue) & "), 64) WHERE KeyValue = 'ServerTimeZone'")
            End If

            lblMsg.Text = "Verifying Booking data integrity..."
            Application.DoEvents()
            Cursor = Cursors.WaitCursor

            Dim dlgGMTMsgBox As New frmGMTMessageBox
            Dim drrInvalid As DataTableReader
            ' Bookings whose room no longer exists are listed before the GMT update. The update
            ' inner-joins tblRoom, so these rows would otherwise stay unconverted and appear in
            ' the final invalid-bookings check.
            drrInvalid = dacUpdate.ExecuteReader("SELECT DISTINCT tblBooking.RoomID FROM tblBooking LEFT JOIN tblRoom ON tblBooking.RoomID = tblRoom.ID WHERE tblRoom.ID Is Null")
            dlgGMTMsgBox.Title = "Delete Bookings"
            dlgGMTMsgBox.Message = "Bookings associated with the following Room IDs will be deleted because the Room IDs are invalid. Is it OK to Continue?"
            Do While drrInvalid.Read()
                blnFound = True
                dlgGMTMsgBox.AddItem(drrInvalid("RoomID"))
            Loop
            drrInvalid.Close()

            If blnFound = True Then

                lblMsg.Visible = False
                Application.DoEvents()

                ' Cancel stops the whole conversion here, and the Finally block still resets the
                ' label, the cursor and NoTimeOut.
                If dlgGMTMsgBox.ShowDialog() = DialogResult.Cancel Then
                    dlgGMTMsgBox.Dispose()
                    dlgGMTMsgBox = Nothing
                    Exit Sub
                End If

                dacUpdate.Execute("DELETE tblBooking FROM tblBooking LEFT JOIN tblRoom ON tblBooking.RoomID = tblRoom.ID WHERE tblRoom.ID Is Null")
                dlgGMTMsgBox.Dispose()
                dlgGMTMsgBox = Nothing

            End If

            lblMsg.Text = "Updating Status Colors..."
            Application.DoEvents()
            Cursor = Cursors.WaitCursor

            ' Convert Event and Residence Colors to ARGB format
            Dim strSQL As String
            Dim drrStatus As DataTableReader
            Dim stcStatus As stcStatus
            Dim arlStatus As New ArrayList
            drrStatus = dacUpdate.ExecuteReader("SELECT tblStatus.ID, tblStatus.EventColor, tblStatus.ReservationColor FROM tblStatus")
            Do While drrStatus.Read()
                ' Only positive values are converted. An ARGB value with alpha 255 is negative as
                ' an Int32, so a color already converted this way is left alone if the step runs
                ' again. Zero is also skipped.
                If drrStatus("EventColor") > 0 OrElse drrStatus("ReservationColor") > 0 Then
                    stcStatus = New stcStatus
                    stcStatus.ID = drrStatus("ID")
                    stcStatus.EventColor = drrStatus("EventColor")
                    stcStatus.ReservationColor = drrStatus("ReservationColor")
                    arlStatus.Add(stcStatus)
                End If
            Loop
            drrStatus.Close()

            For Each stcStatus In arlStatus
                If stcStatus.EventColor > 0 Then
                    Dim Color As Drawing.Color
                    ' FromWin32 reads the integer in Win32 BGR byte order. For example, 255
                    ' becomes pure red, and ToArgb then returns -65536 with full alpha.
                    Color = Drawing.ColorTranslator.FromWin32(stcStatus.EventColor)
                    dacUpdate.Execute("UPDATE tblStatus SET tblStatus.EventColor = " & Color.ToArgb() & " WHERE tblStatus.ID = " & stcStatus.ID)
                End If
                If stcStatus.ReservationColor > 0 Then
                    Dim Color As Drawing.Color
                    Color = Drawing.ColorTranslator.FromWin32(stcStatus.ReservationColor)
                    dacUpdate.Execute("UPDATE tblStatus SET tblStatus.ReservationColor = " & Color.ToArgb() & " WHERE tblStatus.ID = " & stcStatus.ID)
                End If
            Next

            lblMsg.Text = "Updating Bookings GMT Times. This may take a few minutes..."
            Application.DoEvents()
            Cursor = Cursors.WaitCursor

            ' Bookings whose start falls outside the fixed lower and upper bounds are listed, and
            ' they are deleted only if the user agrees. Cancel ends the conversion.
            drrInvalid = dacUpdate.ExecuteReader("SELECT ID FROM tblBooking WHERE TimeBookingStart < '1/1/1980 2:00 AM' UNION SELECT ID FROM tblBooking WHERE TimeBookingStart > '10/27/2030 1:59 AM'")
            blnFound = False
            dlgGMTMsgBox = New frmGMTMessageBox
            dlgGMTMsgBox.Title = "Delete Invalid Bookings"
            dlgGMTMsgBox.Message = "The dates on the following Booking IDs are either before 1980 or after the year 2030 and will be deleted. Is it OK to continue?"
            Do While drrInvalid.Read()
                blnFound = True
                dlgGMTMsgBox.AddItem(drrInvalid("ID"))
            Loop
            drrInvalid.Close()

            If blnFound = True Then
                If dlgGMTMsgBox.ShowDialog() = DialogResult.Cancel Then
                    dlgGMTMsgBox.Dispose()
                    dlgGMTMsgBox = Nothing
                    Exit Sub
                Else
                    dacUpdate.Execute("DELETE FROM tblBooking WHERE TimeBookingStart < '1/1/1980 2:00 AM'")
                    dacUpdate.Execute("DELETE FROM tblBooking WHERE TimeBookingStart > '10/27/2030 1:59 AM'")
                    dlgGMTMsgBox.Dispose()
                    dlgGMTMsgBox = Nothing
                End If
            End If

            ' The booking update trigger is disabled around the bulk update below, only on SQL
            ' Express with SQLExpressUseOBBEVOSaUser set. It runs through a separate
            ' connection from TempConnectionString.
            If IsSQLExpress AndAlso SQLExpressUseOBBEVOSaUser Then
                Dim connection As New SqlConnection(TempConnectionString(Server, Database, True))
                strSQL = "DISABLE TRIGGER tellera_tblBooking_upd ON tblBooking"
                dacUpdate.Execute(connection, strSQL)
                connection.Close()
                connection.Dispose()
            End If

            ' Start and end times are each matched to the tblTimeZone row of the building's zone
            ' whose StartDate and EndDate range contains them. This lets the start and the end get
            ' different offsets. A booking with no matching range is not updated by the inner
            ' joins.
            strSQL = "UPDATE tblBooking " _
                    & "SET tblBooking.GMTStartTime = dbo.GetGMTTime(tblTimeZone.Minutes, tblBooking.TimeBookingStart), " _
                    & "tblBooking.GMTEndTime = dbo.GetGMTTime(tblTimeZone1.Minutes, tblBooking.TimeBookingEnd) " _
                    & "FROM tblBooking INNER JOIN " _
                    & "tblRoom ON tblBooking.RoomID = tblRoom.ID INNER JOIN " _
                    & "tblBuilding ON tblRoom.BuildingID = tblBuilding.ID INNER JOIN " _
                    & "tblTimeZone ON tblBooking.TimeBookingStart >= tblTimeZone.StartDate AND " _
                    & "tblBooking.TimeBookingStart <= tblTimeZone.EndDate AND " _
                    & "tblBuilding.TimeZoneID = tblTimeZone.ID INNER JOIN " _
                    & "tblTimeZone AS tblTimeZone1 ON tblBooking.TimeBookingEnd >= tblTimeZone1.StartDate AND " _
                    & "tblBooking.TimeBookingEnd <= tblTimeZone1.EndDate AND " _
                    & "tblBuilding.TimeZoneID = tblTimeZone1.ID"

            ' With the option checked, only bookings whose GMTStartTime is still 0 are recomputed,
            ' and bookings already converted are kept.
            If chkUpdateMissingOnly.Checked Then
                strSQL = strSQL & " WHERE tblBooking.GMTStartTime = 0"
            End If

            ' From this point on, an error closes the form with Cancel instead of leaving the
            ' wizard open.
            blnUpdated = True

            NoTimeOut = True
            Try
                dacUpdate.Execute(strSQL)
            Finally
                ' Runs after the bulk update, also when it fails, so the trigger is never left
                ' disabled.
                If IsSQLExpress AndAlso SQLExpressUseOBBEVOSaUser Then
                    Dim connection As New SqlConnection(TempConnectionString(Server, Database, True))
                    strSQL = "ENABLE TRIGGER tellera_tblBooking_upd ON tblBooking"
                    dacUpdate.Execute(connection, strSQL)
                    connection.Close()
                    connection.Dispose()
                End If
            End Try

            lblMsg.Text = "Updating Building Hours. This may take a few minutes..."
            Application.DoEvents()
            Cursor = Cursors.WaitCursor

            ' Convert Building Hours
            strSQL = vbTab & "UPDATE " & vbTab & "tblBuildingHours " _
                    & "SET tblBuildingHours.GMTOpen = DateAdd(mi, -1 * tblTimeZone.Minutes, tblBuildingHours.BuildingHoursDate + tblBuildingHours.OpenTime) ," _
                    & "tblBuildingHours.GMTClose = DATEADD(mi, -1 * tblTimeZone1.Minutes + CASE WHEN tblBuildingHours.CloseTime < tblBuildingHours.OpenTime THEN 1440 ELSE 0 END, tblBuildingHours.BuildingHoursDate + tblBuildingHours.CloseTime)  " _
                    & "FROM tblBuildingHours INNER JOIN " _
                    & "tblBuilding ON tblBuildingHours.BuildingID = tblBuilding.ID INNER JOIN " _
                    & "tblTimeZone ON tblBuilding.TimeZoneID = tblTimeZone.ID " _
                    & "AND tblBuildingHours.BuildingHoursDate + tblBuildingHours.OpenTime > tblTimeZone.StartDate " _
                    & "AND tblBuildingHours.BuildingHoursDate + tblBuildingHours.OpenTime < tblTimeZone.EndDate INNER JOIN" & vbTab & " " _
                    & "tblTimeZone AS tblTimeZone1 ON tblBuilding.TimeZoneID = tblTimeZone1.ID " _
                    & "AND DATEADD(day, CASE WHEN tblBuildingHours.CloseTime < tblBuildingHours.OpenTime THEN 1 ELSE 0 END, tblBuildingHours.BuildingHoursDate) + tblBuildingHours.CloseTime > tblTimeZone1.StartDate " _
                    & "AND DATEADD(day, CASE WHEN tblBuildingHours.CloseTime < tblBuildingHours.OpenTime THEN 1 ELSE 0 END, tblBuildingHours.BuildingHoursDate) + tblBuildingHours.CloseTime < tblTimeZone1.EndDate"

            ' As with bookings, the option limits the update to rows whose GMTOpen is still 0.
            If chkUpdateMissingOnly.Checked Then
                strSQL = strSQL & " WHERE tblBuildingHours.GMTOpen = 0"
            End If

            NoTimeOut = True
            dacUpdate.Execute(strSQL)

            dvwBuildings.Dispose()
            dvwBuildings = Nothing

            lblMsg.Visible = False

            ' Any booking still at GMTStartTime 0 is one that no update reached. If such bookings
            ' exist, they are listed in an OK-only dialog owned by the MDI parent, and the
            ' application exits without setting the conversion flag.
            drrInvalid = dacUpdate.ExecuteReader("SELECT tblBooking.ID FROM tblBooking WHERE GMTStartTime = 0")
            blnFound = False
            dlgGMTMsgBox = New frmGMTMessageBox
            dlgGMTMsgBox.Title = "Invalid Bookings"
            dlgGMTMsgBox.Message = "The following Bookings are invalid and were not updated:"
            dlgGMTMsgBox.OKOnly = True

            Do While drrInvalid.Read()
                blnFound = True
                dlgGMTMsgBox.AddItem(drrInvalid("ID"))
            Loop
            drrInvalid.Close()

            If blnFound = True Then
                dlgGMTMsgBox.ShowDialog(Me.MdiParent)
                dlgGMTMsgBox.Dispose()
                dlgGMTMsgBox = Nothing
                Application.Exit()
                Exit Sub
            End If

            ' The conversion is marked complete in tblServerVersion only when every booking has a
            ' GMT start time.
            dacUpdate.Execute("UPDATE tblServerVersion SET tblServerVersion.GMTConversion = 1 WHERE tblServerVersion.ID = 1")
            dacUpdate.Dispose()
            dacUpdate = Nothing
            drrInvalid = Nothing

            MessageBox.Show("Building Time Zones and Booking GMT Times have been updated.", "Update Successful", MessageBoxButtons.OK, MessageBoxIcon.Information)
            DialogResult = DialogResult.OK
            Me.Close()
        Catch ex As Exception
            ErrorHandler(ex)
            If blnUpdated Then
                DialogResult = DialogResult.Cancel
                Me.Close()
            End If
        Finally
            lblMsg.Visible = False
            Cursor = Cursors.Default
            NoTimeOut = False
        End Try
    End Sub

#End Region

End Class
