' Runs the dashboard's reminder panel. SetReminders fills the filter controls once and wires their
' events. FillReminderList checks the filters and rebinds the grid, and GetReminders turns the
' controls into a DataView row filter. The shared flag blnRefreshReminders decides whether
' GetReminders reloads rows for a new due-date range or only reapplies the filter to the cached
' dvwReminders. GetReminders clears the flag on every call; delete and new set it before
' refilling. EnableReminderButtons runs after each refill so the buttons match the grid's
' selection.
Option Strict Off

Imports System.Data
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Functions
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.LocalData
Imports TELLERA.Common.LocalList
Imports TELLERA.Common.List
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common

Partial Class frmDashboard
    Inherits Common.BaseObjects.GenericForm

#Region " Controls "

#End Region

#Region " Fields "

#End Region

#Region " Methods "

    Private Sub SetReminders()
        ' A Static local keeps its value across calls on this form instance, so the setup below
        ' runs only once however often SetReminders is called.
        Static blnInitialized As Boolean
        Try
            If blnInitialized Then Return
            blnInitialized = True

            'view
            cboView.DataSource = ReminderViews()
            cboView.SelectedValue = ReminderView.ThruToday

            'type
            cboReminderType.DataSource = ReminderTypes(True, False)
            cboReminderType.SelectedValue = -1

            'users
            dgvUsers.DataSource = Users(False, True, False, -9999, True, False, True)
            dgvUsers.Columns(1).HeaderText = "Responsible User (" & CStr(dgvUsers.Rows.Count) & ")"
            If Not dgvUsers.ColumnsSaved Then
                dgvUsers.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

            ' Users are pre-checked in order of precedence: the saved responsible users first,
            ' then the current user if none of those rows exist, then the row with ID -1 if the
            ' current user is missing too.
            Dim blnMyUserIDFound As Boolean = False
            For Each dgvr As DataGridViewRow In dgvUsers.Rows
                If TELLERAUser.RemindersResponsibleUsers.Contains(CInt(dgvr.Cells("ID").Value)) Then
                    dgvr.Cells(0).Value = True
                    blnMyUserIDFound = True
                End If
            Next

            'if current user not found in responsible users
            If Not blnMyUserIDFound Then
                For Each dgvr As DataGridViewRow In dgvUsers.Rows
                    If dgvr.Cells("ID").Value = TELLERAUser.ID Then
                        dgvr.Cells(0).Value = True
                        blnMyUserIDFound = True
                        Exit For
                    End If
                Next
            End If

            'misc user
            If Not blnMyUserIDFound Then
                For Each dgvr As DataGridViewRow In dgvUsers.Rows
                    If dgvr.Cells("ID").Value = -1 Then
                        dgvr.Cells(0).Value = True
                        Exit For
                    End If
                Next
            End If

            'attached to
            cboAttachedTo.DataSource = LocalList.ParentTypes(True, True, True, True, False, False, True, True)
            cboAttachedTo.SelectedValue = -1

            'dates
            dgvReminders.DateFormat = TELLERAUser.FormatDateShortPlusDay
            calDateDueStart.DateFormat = TELLERAUser.FormatDateShort
            calDateDueEnd.DateFormat = TELLERAUser.FormatDateShort
            calDateCompletedStart.DateFormat = TELLERAUser.FormatDateShort
            calDateCompletedEnd.DateFormat = TELLERAUser.FormatDateShort

            'misc
            chkHideCanceled.Checked = TELLERAUser.RemindersHideCancelled

            'event handlers
            AddHandler chkExcludeCompleted.CheckedChanged, AddressOf chkExcludeCompleted_CheckedChanged
            AddHandler chkHideCanceled.CheckedChanged, AddressOf chkHideCanceled_CheckedChanged
            AddHandler dgvReminders.SelectionChanged, AddressOf dgvReminders_SelectionChanged
            AddHandler cboView.SelectionChangeCommitted, AddressOf cboView_SelectionChangeCommitted
            ' Committing a new view and validating its value both go to the same handler, so
            ' either path refreshes the list.
            AddHandler cboView.SelectedValueValidated, AddressOf cboView_SelectionChangeCommitted
            AddHandler calDateCompletedEnd.DateValidated, AddressOf calDateCompletedEnd_DateValidated
            AddHandler calDateCompletedStart.DateValidated, AddressOf calDateCompletedStart_DateValidated
            AddHandler calDateDueEnd.DateValidated, AddressOf calDateDueEnd_DateValidated
            AddHandler calDateDueStart.DateValidated, AddressOf calDateDueStart_DateValidated

            'list
            FillReminderList()

            'enable buttons
            EnableReminderButtons()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#Region " List "

    Private Sub FillReminderList()
        FillReminderList(False)
    End Sub

    ''' <summary>
    ''' With blnIgnoreExceptions True, a missing required filter makes the method return silently
    ''' instead of focusing the control and throwing; the Finally still restores the cursor because
    ''' it runs on an early Return.
    ''' </summary>
    Private Sub FillReminderList(ByVal blnIgnoreExceptions As Boolean)
        Try
            If blnClosing Then Return
            Cursor = Cursors.WaitCursor

            'check required
            If cboView.CheckValueSelected = Constants.EMSIDNothing Then
                If blnIgnoreExceptions Then
                    Return
                Else
                    cboView.Focus()
                    Throw New Exception("View is required.", TELLERAException)
                End If
            End If
            If cboReminderType.CheckValueSelected = Constants.EMSIDNothing Then
                If blnIgnoreExceptions Then
                    Return
                Else
                    cboReminderType.Focus()
                    Throw New Exception("Reminder Type is required.", TELLERAException)
                End If
            End If
            If cboAttachedTo.CheckValueSelected = Constants.EMSIDNothing Then
                If blnIgnoreExceptions Then
                    Return
                Else
                    cboAttachedTo.Focus()
                    Throw New Exception("Attached To is required.", TELLERAException)
                End If
            End If
            ' The due-date range is checked only when a reload is pending, since a filter-only
            ' pass reuses the rows already loaded.
            If blnRefreshReminders Then
                ' When the view value is 4, both the start and end due dates must be set;
                ' DateTime.MinValue means no date was picked.
                If CInt(cboView.SelectedValue) = 4 Then
                    If calDateDueStart.DateSelected = DateTime.MinValue Then
                        If blnIgnoreExceptions Then
                            Return
                        Else
                            calDateDueStart.Focus()
                            Throw New Exception("Starting Due Date is required.", TELLERAException)
                        End If
                    End If
                    If calDateDueEnd.DateSelected = DateTime.MinValue Then
                        If blnIgnoreExceptions Then
                            Return
                        Else
                            calDateDueEnd.Focus()
                            Throw New Exception("Ending Due Date is required.", TELLERAException)
                        End If
                    End If
                End If
            End If

            'save settings
            SaveDashboardSettings()

            'show reminders exist on reminder button
            CheckReminders()
            ' The asterisk is added at most once, and every asterisk is removed when no reminders
            ' exist, so repeated refills do not stack markers.
            If RemindersExist Then
                If Not btnReminders.Text.EndsWith("*") Then
                    btnReminders.Text &= "*"
                End If
            Else
                btnReminders.Text = btnReminders.Text.Replace("*", String.Empty)
            End If

            'fill datagrid
            If dvwReminders Is Nothing Then blnRefreshReminders = True
            dvwReminders = GetReminders()
            dgvReminders.DataSource = dvwReminders
            ' The first column's header shows the row count after the filter is applied. Column
            ' 4's header takes the configured group title.
            dgvReminders.Columns(0).HeaderText = "Reminders (" & CStr(dgvReminders.Rows.Count) & ")"
            dgvReminders.Columns(4).HeaderText = TELLERASettings.GroupTitleSingular
            If Not dgvReminders.ColumnsSaved Then
                dgvReminders.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvReminders.AutoResizeColumn(4, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

            'enable reminder buttons
            EnableReminderButtons()

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Builds one filter from users, type, attached-to, completed dates, canceled status and notes
    ''' text, joining clauses with AND. Empty criteria add nothing, so with no criteria the filter
    ''' is empty and every loaded row shows. On error it returns Nothing, and the Finally always
    ''' clears blnRefreshReminders.
    ''' </summary>
    Private Function GetReminders() As DataView
        Dim strReminders As String = String.Empty
        Dim datDueStart, datDueEnd As DateTime
        Dim blnResponsibleUserChecked As Boolean = False
        Dim blnMiscUserChecked As Boolean = False
        Try
            'dates
            If blnRefreshReminders Then
                Dim myReminderView As ReminderView = CType(CInt(cboView.SelectedValue), ReminderView)
                Select Case myReminderView
                    Case ReminderView.ThruToday
                        ' Example: with DashboardThruTodayDays = 3 and today D as returned by
                        ' GetTodayOffSet, the range is D-3 through D.
                        datDueStart = GetTodayOffSet.AddDays((TELLERAUser.DashboardThruTodayDays * -1))
                        datDueEnd = GetTodayOffSet()
                    Case ReminderView.Today
                        datDueStart = GetTodayOffSet()
                        datDueEnd = GetTodayOffSet()
                    Case ReminderView.Tomorrow
                        datDueStart = GetTodayOffSet.AddDays(1)
                        datDueEnd = GetTodayOffSet.AddDays(1)
                    Case ReminderView.NextWeek
                        datDueStart = GetTodayOffSet.AddDays(1)
                        datDueEnd = GetTodayOffSet.AddDays(7)
                    Case ReminderView.ThruNextWeek
                        datDueStart = GetTodayOffSet.AddDays((TELLERAUser.DashboardThruTodayDays * -1))
                        datDueEnd = GetTodayOffSet.AddDays(7)
                    Case ReminderView.UserSpecified
                        ' For a DateTime, Nothing is DateTime.MinValue, so an unset end date is
                        ' copied from the start and the range covers that one day.
                        If calDateDueEnd.DateSelected = Nothing Then
                            calDateDueEnd.DateSelected = calDateDueStart.DateSelected
                        End If
                        datDueStart = calDateDueStart.DateSelected
                        datDueEnd = calDateDueEnd.DateSelected
                End Select
                If dgvUsers.RowSelected Is Nothing Then
                    dgvUsers.SelectItem(TELLERAUser.ID)
                End If
                ' Only this call reloads rows from the data source, and only for the due-date
                ' range; every other filter below is applied in memory through RowFilter.
                dvwReminders = LocalList.Reminders(datDueStart, datDueEnd, Nothing)

                For Each dgvr As DataGridViewRow In dgvUsers.Rows
                    ' EditedFormattedValue reads the checkbox's pending edit, so a box the user
                    ' just toggled counts before the edit is committed.
                    If dgvr.Cells("Checked").EditedFormattedValue Then
                        blnResponsibleUserChecked = True
                        If dgvr.Cells("ID").Value = -1 Then
                            blnMiscUserChecked = True
                        End If
                    End If
                Next
                'if no users selected
                If Not blnResponsibleUserChecked Then
                    For Each dgvr As DataGridViewRow In dgvUsers.Rows
                        If dgvr.Cells("ID").Value = TELLERAUser.ID Then
                            dgvr.Cells(0).Value = True
                            blnResponsibleUserChecked = True
                            Exit For
                        End If
                    Next
                End If
            End If

            'if no responsible users selected older selected, then previous selection
            'is checked, so set var only (display will be selected from load)
            If Not blnResponsibleUserChecked Then
                For Each dgvr As DataGridViewRow In dgvUsers.Rows
                    If dgvr.Cells("Checked").EditedFormattedValue Then
                        blnResponsibleUserChecked = True
                        If dgvr.Cells("ID").Value = -1 Then
                            blnMiscUserChecked = True
                        End If
                    End If
                Next
                'if no users selected
                If Not blnResponsibleUserChecked Then
                    For Each dgvr As DataGridViewRow In dgvUsers.Rows
                        If dgvr.Cells("ID").Value = TELLERAUser.ID Then
                            dgvr.Cells(0).Value = True
                            blnResponsibleUserChecked = True
                            Exit For
                        End If
                    Next
                End If
            End If

            'users
            If blnResponsibleUserChecked Then
                ' When the row with ID -1 is checked, no user clause is added, so reminders for
                ' every responsible user show.
                If Not blnMiscUserChecked Then
                    strReminders = "ResponsibleUserID In ("
                    Dim blnSelectAtLeastOne As Boolean
                    For Each dgvr As DataGridViewRow In dgvUsers.Rows
                        If dgvr.Cells("Checked").EditedFormattedValue Then
                            strReminders &= dgvr.Cells("ID").Value & ","
                            blnSelectAtLeastOne = True
                        End If
                    Next
                    If blnSelectAtLeastOne Then
                        ' Strips the trailing comma and closes the list. Example: checked IDs 5
                        ' and 8 give "ResponsibleUserID In (5,8,", which becomes
                        ' "ResponsibleUserID In (5,8)".
                        strReminders = Mid(strReminders, 1, strReminders.Length - 1) & ")"
                    Else
                        ' When no checkbox reads as checked at this point, the clause compares
                        ' against -9999 instead of leaving the user filter open.
                        strReminders = "ResponsibleUserID = " & -9999
                    End If
                End If
            End If

            'reminder type
            If Not cboReminderType.SelectedValue = -1 Then
                If strReminders = String.Empty Then
                    strReminders = "TicklerTypeID = " & cboReminderType.SelectedValue
                Else
                    strReminders &= " AND TicklerTypeID = " & cboReminderType.SelectedValue
                End If
            End If

            'attached to
            If Not cboAttachedTo.SelectedValue = -1 Then
                If strReminders = String.Empty Then
                    strReminders = "ParentTypeID = " & cboAttachedTo.SelectedValue
                Else
                    strReminders &= " AND ParentTypeID = " & cboAttachedTo.SelectedValue
                End If
            End If

            'completed
            If Not chkExcludeCompleted.Checked Then
                If Not calDateCompletedStart.DateSelected = DateTime.MinValue Then
                    If calDateCompletedEnd.DateSelected = DateTime.MinValue Then
                        calDateCompletedEnd.DateSelected = calDateCompletedStart.DateSelected
                    End If
                    ' The due-date variables are reused for the completed range because the due
                    ' range was already used for the load above.
                    datDueStart = calDateCompletedStart.DateSelected
                    datDueEnd = calDateCompletedEnd.DateSelected
                    If strReminders = String.Empty Then
                        strReminders = "DateCompleted >= '" & datDueStart & "' AND DateCompleted <= '" & datDueEnd & "'"
                    Else
                        strReminders &= " AND DateCompleted >= '" & datDueStart & "' AND DateCompleted <= '" & datDueEnd & "'"
                    End If
                End If

            Else
                If strReminders = String.Empty Then
                    strReminders = "DateCompleted Is Null"
                Else
                    strReminders &= " AND DateCompleted Is Null"
                End If
            End If

            'cancelled
            If chkHideCanceled.Checked Then
                If strReminders = String.Empty Then
                    strReminders = "(StatusTypeID <> " & -12 & " OR StatusTypeID Is Null)"
                Else
                    strReminders &= " AND (StatusTypeID <> " & -12 & " OR StatusTypeID Is Null)"
                End If
            End If

            'notes
            If txtSearch.Text <> String.Empty Then
                If strReminders = String.Empty Then
                    strReminders = LikeFilter("Notes", txtSearch.Text)
                Else
                    strReminders &= " AND " & LikeFilter("Notes", txtSearch.Text)
                End If
            End If

            ' The filter replaces any earlier RowFilter on the cached view, so each call rebuilds
            ' all criteria from the current control state.
            dvwReminders.RowFilter = strReminders
            Return dvwReminders

        Catch ex As Exception
            ErrorHandler(ex)
            Return Nothing
        Finally
            blnRefreshReminders = False
        End Try
    End Function

#End Region

    Private Sub EnableReminderButtons()
        ' Edit and delete act on a single row, completed accepts a multi-row selection, and print
        ' needs only a non-empty grid.
        btnEditReminder.Enabled = (dgvReminders.SelectedRows.Count = 1)
        btnDeleteReminder.Enabled = (dgvReminders.SelectedRows.Count = 1)
        ' Short-circuiting means RowSelected is read only when exactly one row is selected.
        ' AndAlso binds tighter than OrElse: group parents need ViewGroup rights, and any other
        ' non-Misc parent needs ViewReservation rights.
        btnGoToReminder.Enabled = (dgvReminders.SelectedRows.Count = 1 AndAlso _
            CType(dgvReminders.RowSelected.Cells("ParentTypeID").Value, ParentType) <> ParentType.Misc AndAlso _
            (CType(dgvReminders.RowSelected.Cells("ParentTypeID").Value, ParentType) = ParentType.Group AndAlso _
            TELLERAUser.SecurityAccess(SecurityProcess.ViewGroup) OrElse _
            CType(dgvReminders.RowSelected.Cells("ParentTypeID").Value, ParentType) <> ParentType.Group AndAlso _
            TELLERAUser.SecurityAccess(SecurityProcess.ViewReservation)))

        btnCompleted.Enabled = (dgvReminders.SelectedRows.Count > 0)
        btnPrintReminders.Enabled = (dgvReminders.Rows.Count > 0)
    End Sub

    Private Sub GoToReminderParent()
        Try
            If dgvReminders.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            Else
                Dim dgvr As DataGridViewRow = dgvReminders.RowSelected
                ' Each parent type opens a different target. Groups open the group browser, and
                ' reservations open the navigator directly. Bookings and service orders are loaded
                ' first to find the reservation, and for service orders the booking, that the
                ' navigator needs.
                Select Case CType(dgvr.Cells("ParentTypeID").Value, ParentType)
                    Case ParentType.Group
                        CType(MdiParent, TELLERA.Common.BaseObjects.BaseForm).NewGroupBrowse(CInt(dgvr.Cells("ParentID").Value))
                    Case ParentType.Reservation
                        CType(MdiParent, TELLERA.Common.BaseObjects.BaseForm).NewNavigator(CInt(dgvr.Cells("ParentID").Value))
                    Case ParentType.Booking
                        Dim objBooking As New Booking
                        objBooking.Load(CInt(dgvr.Cells("ParentID").Value))
                        CType(MdiParent, TELLERA.Common.BaseObjects.BaseForm).NewNavigator(objBooking.ReservationID, objBooking.ID)
                        objBooking = Nothing
                    Case ParentType.ServiceOrder
                        Dim objBooking As New Booking
                        Dim objServiceOrder As New ServiceOrder
                        objServiceOrder.Load(CInt(dgvr.Cells("ParentID").Value))
                        objBooking.Load(objServiceOrder.BookingID)
                        CType(MdiParent, TELLERA.Common.BaseObjects.BaseForm).NewNavigator(objBooking.ReservationID, objBooking.ID, objServiceOrder.ID)
                    Case Else
                        ' Any other parent type, including Misc, is reported to the user as an
                        ' error.
                        Throw New Exception("Reminder is unattached.", TELLERAException)
                End Select
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#Region " Other "

    Private Function ReminderViews() As DataView
        Return ReminderViews(False)
    End Function

    ''' <summary>
    ''' Builds the view-choice list in memory. The "All Dates" entry is included only when
    ''' blnShowAll is True; the default overload leaves it out.
    ''' </summary>
    Private Function ReminderViews(ByVal blnShowAll As Boolean) As DataView
        Dim dtvView As New DataView
        Dim dtaData As New DataTable("Data")
        Dim drwData As DataRow

        'columns
        dtaData.Columns.Add("Description", Type.GetType("System.String"))
        dtaData.Columns.Add("ID", Type.GetType("System.Int32"))

        'rows

        If blnShowAll Then
            drwData = dtaData.NewRow
            drwData("Description") = "All Dates"
            drwData("ID") = ReminderView.AllDates
            dtaData.Rows.Add(drwData)
        End If

        drwData = dtaData.NewRow
        drwData("Description") = "Thru Today"
        drwData("ID") = ReminderView.ThruToday
        dtaData.Rows.Add(drwData)

        drwData = dtaData.NewRow
        drwData("Description") = "Today"
        drwData("ID") = ReminderView.Today
        dtaData.Rows.Add(drwData)

        drwData = dtaData.NewRow
        drwData("Description") = "Tomorrow"
        drwData("ID") = ReminderView.Tomorrow
        dtaData.Rows.Add(drwData)

        drwData = dtaData.NewRow
        drwData("Description") = "Next Week"
        drwData("ID") = ReminderView.NextWeek
        dtaData.Rows.Add(drwData)

        drwData = dtaData.NewRow
        drwData("Description") = "Thru Next Week"
        drwData("ID") = ReminderView.ThruNextWeek
        dtaData.Rows.Add(drwData)

        drwData = dtaData.NewRow
        drwData("Description") = "(user specified)"
        drwData("ID") = ReminderView.UserSpecified
        dtaData.Rows.Add(drwData)

        'complete
        dtvView.Table = dtaData
        ' The view is sorted by Description, so the combo shows entries alphabetically rather than
        ' in the order they were added.
        dtvView.Sort = "Description"

        Return dtvView
    End Function

#End Region

#Region " Delete "

    Private Sub DeleteReminder()
        Try
            Cursor = Cursors.WaitCursor
            If dgvReminders.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            Else
                Dim dgvr As DataGridViewRow = dgvReminders.RowSelected
                Dim objReminder As New Reminder
                ' The list is refreshed only when Delete reports success. Both refresh flags are
                ' set, so the list reloads from the data source and the reminder check runs again.
                If objReminder.Delete(CInt(dgvr.Cells(dgvReminders.ColumnsVisible).Value)) Then
                    blnRefreshReminders = True
                    blnCheckReminders = True
                    FillReminderList()
                End If
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

#End Region

#Region " New "

    Private Sub NewReminder()
        Try
            Cursor = Cursors.WaitCursor
            Dim objReminder As New Reminder
            Dim frmReminders As New frmReminderEdit(objReminder)
            ' The reminder is read back from the object passed to the dialog, so its new ID is
            ' known once the dialog closes with OK.
            If frmReminders.ShowDialog(MdiParent) = DialogResult.OK Then
                Dim intSelectedID As Integer = objReminder.ID()
                blnRefreshReminders = True
                ' The refill ignores missing filters so a new reminder never triggers a
                ' required-field error. The new row is then selected by its ID.
                FillReminderList(True)
                dgvReminders.SelectItem(intSelectedID)
            End If

            ' The jump to the parent is checked whether or not the dialog returned OK, and the
            ' dialog is disposed afterward because it was shown modally.
            If frmReminders.GoToReminder Then
                GoToReminderParent()
            End If

            frmReminders.Dispose()

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

#End Region

#End Region

End Class
