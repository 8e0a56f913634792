' Drives the dashboard's reminder, web reservation, web request and wait list panels: each fills a
' grid from a data-access call, sets header counts and column sizes, and opens edit forms,
' navigators or reports for the selected rows. The web reservation and wait list setup routines
' run once, guarded by blnSetWebReservations and blnSetWaitList, and then attach their event
' handlers and do a first fill. Web reservations are cached in dvwWebReservations and queried
' again only when blnRefreshWebReservations is set; GetWebReservations clears that flag on every
' exit. The web request grid and its report both use the checked rows of the shared dgvStatuses
' and dgvBuildings grids as filters, and the edit, delete and go-to actions set check flags after
' they act.
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports System.Runtime.InteropServices
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.ReportData
Imports TELLERA.Common.Functions
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Constants
Imports System.ComponentModel
Imports TELLERA.QueryRequestDtos

Partial Public Class frmDashboard
    Inherits GenericForm
    ''' <summary>
    ''' Set once SetWebReservations has loaded the view list and attached handlers; nothing here
    ''' resets it, so every later call skips the setup.
    ''' </summary>
    Private blnSetWebReservations As Boolean
    ''' <summary>
    ''' The same one-time guard, used by SetWaitList.
    ''' </summary>
    Private blnSetWaitList As Boolean

#Region " Public Methods "

#Region " Reminders Methods "

    ''' <summary>
    ''' Opens the reminder editor modally for the highlighted row; on OK it sets the refresh flags,
    ''' refills the list and highlights the same reminder again.
    ''' </summary>
    Private Sub EditReminder()
        ' ********************************************************************************
        '   Purpose:	Call reminder form to edit reminder.
        '   Entry:		None.
        '   Exit:		None.
        '   Calls:		frmReminder.
        ' ********************************************************************************

        Try
            ' The Finally block restores the default cursor, even when the selection check throws.
            Me.Cursor = Cursors.WaitCursor

            If dgvReminders.RowSelected Is Nothing Then
                ' The throw sends the message to ErrorHandler in the Catch block, which also ends
                ' the method before any load or dialog.
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            End If

            Dim row As DataGridViewRow
            row = dgvReminders.RowSelected

            Dim reminder As New Reminder
            ' The reminder ID is read from the cell whose index is ColumnsVisible, not from a
            ' column found by name.
            reminder.Load(CInt(row.Cells(dgvReminders.ColumnsVisible).Value))

            Dim frmReminderEdit As New frmReminderEdit(reminder)
            If frmReminderEdit.ShowDialog(MdiParent) = Windows.Forms.DialogResult.OK Then
                ' The ID is kept before FillReminderList rebuilds the grid, so SelectItem can
                ' highlight the edited reminder afterward.
                Dim intSelectedReminderID As Integer = reminder.ID
                blnRefreshReminders = True
                blnCheckReminders = True
                FillReminderList()
                dgvReminders.SelectItem(intSelectedReminderID)
            End If
            ' Checked whatever the dialog returned, so a go-to request from the editor is still
            ' honored after Cancel.
            If frmReminderEdit.GoToReminder Then
                GoToReminderParent()
            End If
            ' Forms shown with ShowDialog are not disposed when they close, so the dialog is
            ' disposed here once its results have been read.
            frmReminderEdit.Dispose()
            frmReminderEdit = Nothing
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Sets the shared Report and ReportDataSource, then RunReport prints them; the data comes from
    ''' Reminders(), so it matches the grid rows at the time of printing.
    ''' </summary>
    Private Sub PrintReminders()
        ' ********************************************************************************
        '   Purpose:	Print the reminder report.
        '   Entry:		None.
        '   Exit:		None.
        ' ********************************************************************************

        Try
            Report = New rptReminders
            ReportDataSource = Reminders()
            RunReport()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Function Reminders() As DataView
        ' ********************************************************************************
        '   Purpose:	Prepare dataset for reminder report.
        '   Entry:		None.
        '   Exit:		Dataview containing report.
        ' ********************************************************************************

        Try
            Dim cmdList As New TELLERA.Common.DataAccessComponent
            Dim prmList As SqlClient.SqlParameterCollection = cmdList.ParameterCollection
            Dim dsReminders As New DataSet("Reminders")
            Dim rptEmailMessage As New rptEmailMessage
            dsReminders.Tables.Add("Data")
            dsReminders.Tables("Data").Columns.Add("ID", Type.GetType("System.String")).ColumnMapping = Data.MappingType.Attribute

            ' Every row in the grid is included, not only the selected rows, so the report follows
            ' what the list currently shows.
            For Each dgvr As DataGridViewRow In Me.dgvReminders.Rows
                Dim drwData As DataRow = dsReminders.Tables("Data").NewRow
                drwData.Item("ID") = dgvr.Cells("ID").Value
                dsReminders.Tables("Data").Rows.Add(drwData)
            Next
            prmList.Add("@ReminderList", SqlDbType.NVarChar).Value = dsReminders.GetXml

            Reminders = cmdList.Retrieve("tellera_RPT_List_Reminders", "DateDue, ParentTypeID, BookingDate, RoomDescription, Category, Service", prmList)

            cmdList.Dispose()
            cmdList = Nothing
            prmList = Nothing
        Catch ex As Exception
            ErrorHandler(ex)
            ' After ErrorHandler has reported the error, the function returns Nothing instead of a
            ' view.
            Reminders = Nothing
        End Try

    End Function

#End Region

#Region " Web Reservations Methods "

    ''' <summary>
    ''' Setup for the Web Reservations tab. The view list comes from ReminderViews(True) and starts
    ''' on the user's saved DashboardWebReservationsView. Both SelectionChangeCommitted and
    ''' SelectedValueValidated on the combobox go to the same handler.
    ''' </summary>
    Private Sub SetWebReservations()
        ' ********************************************************************************
        '   Purpose:	Call routine to build & display the Web Reservations data grid.
        '				The dashboard event "SelectedIndexChanged" also calls the routine.
        '				Use a boolean flag to execute the routine only once.
        '   Entry:		None.
        '   Exit:		None.
        ' ********************************************************************************

        Try
            If Not blnSetWebReservations Then

                ' The flag is set before any of the work, so a call made during setup, or after
                ' setup has thrown, does not repeat it.
                blnSetWebReservations = True
                'Populate View combobox.
                cboWebReservationsView.DataSource = ReminderViews(True)
                cboWebReservationsView.SelectedValue = TELLERAUser.DashboardWebReservationsView
                ' Only the user-specified view needs the date pickers. The panel is not disabled
                ' here for other views, so for them it keeps its designer setting.
                If cboWebReservationsView.SelectedValue = ReminderView.UserSpecified Then
                    pnlWebReservationsDates.Enabled = True
                End If

                'Set column date formats.
                Me.calWebReservationsDateStart.DateFormat = TELLERAUser.FormatDateShort
                Me.calWebReservationsDateEnd.DateFormat = TELLERAUser.FormatDateShort
                dgvWebReservations.DateFormat = TELLERAUser.FormatDateShortPlusDay
                dgvWebReservations.TimeFormat = TELLERAUser.FormatTime

                'Add the event handlers.
                AddHandler dgvWebReservations.SelectionChanged, AddressOf dgvWebReservations_SelectionChanged
                ' The handlers are attached inside the once-only block, so each one is attached a
                ' single time however often this routine is called.
                AddHandler cboWebReservationsView.SelectionChangeCommitted, AddressOf cboWebReservationsView_SelectionChangeCommitted
                AddHandler cboWebReservationsView.SelectedValueValidated, AddressOf cboWebReservationsView_SelectionChangeCommitted
                AddHandler calWebReservationsDateEnd.DateValidated, AddressOf calWebReservationsDateEnd_DateValidated
                AddHandler calWebReservationsDateStart.DateValidated, AddressOf calWebReservationsDateStart_DateValidated

                Me.FillWebReservations()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Validates the view and dates, saves the dashboard settings, updates the "*" marker on the
    ''' tab button, and then binds the view from GetWebReservations with a row count in the first
    ''' header.
    ''' </summary>
    Private Sub FillWebReservations()
        ' ********************************************************************************
        '   Purpose:	Call routine to retrieve and populate Web Reservations data grid.
        '   Entry:		None.
        '   Exit:		None.
        ' ********************************************************************************

        Try
            ' Nothing is done once blnClosing is set.
            If blnClosing Then Exit Sub

            Me.Cursor = Cursors.WaitCursor

            ' With no view chosen, focus moves to the combobox and the throw stops the fill before
            ' the settings are saved.
            If cboWebReservationsView.CheckValueSelected = Constants.EMSIDNothing Then
                cboWebReservationsView.Focus()
                Throw New Exception("View is required.", TELLERAException)
            End If

            'If blnRefreshWebReservations and user specified date, make sure a date was entered.
            If blnRefreshWebReservations AndAlso _
               CType(cboWebReservationsView.SelectedValue, Integer) = 4 Then
                If calWebReservationsDateStart.DateSelected = Date.MinValue Then
                    calWebReservationsDateStart.Focus()
                    Throw New Exception("Starting Date is required.", TELLERAException)
                End If
                If calWebReservationsDateEnd.DateSelected = Date.MinValue Then
                    calWebReservationsDateEnd.Focus()
                    Throw New Exception("Ending Date is required.", TELLERAException)
                End If
            End If

            ' Runs only after validation passes, so input that failed a check above is never
            ' saved.
            Me.SaveDashboardSettings()

            ' Adds a single "*" when reservations exist, and the EndsWith test keeps repeated
            ' fills from stacking them: "Web Reservations" becomes "Web Reservations*" on the
            ' first fill and stays that way after. Otherwise every "*" is removed.
            DataAccessComponent.CheckWebReservations()
            If DataAccessComponent.WebReservationsExist Then
                If Not btnWebReservations.Text.EndsWith("*") Then
                    btnWebReservations.Text += "*"
                End If
            Else
                btnWebReservations.Text = btnWebReservations.Text.Replace("*", String.Empty)
            End If

            ' The first fill has no cached view, so a query is forced even if nothing set the
            ' refresh flag.
            If dvwWebReservations Is Nothing Then
                blnRefreshWebReservations = True
            End If
            dvwWebReservations = Me.GetWebReservations()
            dgvWebReservations.DataSource = dvwWebReservations
            ' With 12 rows in the view, the first header reads "Date (12)".
            dgvWebReservations.Columns(0).HeaderText = "Date (" & dvwWebReservations.Count & ")"
            dgvWebReservations.Columns(1).HeaderText = TELLERASettings.GroupTitleSingular
            dgvWebReservations.Columns(2).HeaderText = TELLERASettings.GroupTitleSingular & " Type"
            dgvWebReservations.Columns(3).HeaderText = TELLERASettings.FirstContactTitle
            ' Columns are auto-sized only when no saved layout exists, so a user's saved widths
            ' are kept.
            If Not dgvWebReservations.ColumnsSaved Then
                dgvWebReservations.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvWebReservations.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvWebReservations.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvWebReservations.AutoResizeColumn(3, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Go-To is enabled only with exactly one selected row and the user's WebReservations security
    ''' access.
    ''' </summary>
    Private Sub EnableWebReservationsButtons()
        ' ********************************************************************************
        '   Purpose:	 Enable/disable the command buttons based on the rows selected.
        '   Entry:		 None.
        '   Exit:		 None.
        ' ********************************************************************************

        Try
            'Enable Go-To button.
            btnGoToWebReservations.Enabled = _
             dgvWebReservations.SelectedRows.Count = 1 AndAlso _
             TELLERAUser.SecurityAccess(SecurityProcess.[WebReservations])
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the cached view unless blnRefreshWebReservations is set. In that case it turns the
    ''' selected view into a date range and queries again with the checked statuses, the checked
    ''' buildings and the user ID. The Finally block clears the flag on every exit, so a failed
    ''' query is not retried until something sets the flag again.
    ''' </summary>
    Private Function GetWebReservations() As DataView
        Try
            Dim strRowFilter As String = String.Empty
            If blnRefreshWebReservations Then
                Dim datStart As Date
                Dim datEnd As Date
                ' If GetTodayOffSet is day D and DashboardThruTodayDays is 3, then ThruToday
                ' covers D-3 to D, NextWeek covers D+1 to D+7 and ThruNextWeek covers D-3 to D+7.
                ' AllDates passes Date.MinValue for both ends.
                Select Case CType(cboWebReservationsView.SelectedValue, ReminderView)
                    Case ReminderView.AllDates
                        datStart = Date.MinValue
                        datEnd = Date.MinValue
                    Case ReminderView.ThruToday
                        datStart = TELLERA.Common.Functions.GetTodayOffSet.AddDays(TELLERAUser.DashboardThruTodayDays * -1)
                        datEnd = TELLERA.Common.Functions.GetTodayOffSet
                    Case ReminderView.Today
                        datStart = TELLERA.Common.Functions.GetTodayOffSet
                        datEnd = TELLERA.Common.Functions.GetTodayOffSet
                    Case ReminderView.Tomorrow
                        datStart = TELLERA.Common.Functions.GetTodayOffSet.AddDays(1)
                        datEnd = TELLERA.Common.Functions.GetTodayOffSet.AddDays(1)
                    Case ReminderView.NextWeek
                        datStart = TELLERA.Common.Functions.GetTodayOffSet.AddDays(1)
                        datEnd = TELLERA.Common.Functions.GetTodayOffSet.AddDays(7)
                    Case ReminderView.ThruNextWeek
                        datStart = TELLERA.Common.Functions.GetTodayOffSet.AddDays(TELLERAUser.DashboardThruTodayDays * -1)
                        datEnd = TELLERA.Common.Functions.GetTodayOffSet.AddDays(7)
                    Case ReminderView.UserSpecified
                        'Verify date entry was provided by user.
                        If calWebReservationsDateEnd.DateSelected = Date.MinValue Then
                            calWebReservationsDateEnd.DateSelected = calWebReservationsDateStart.DateSelected
                        End If
                        datStart = calWebReservationsDateStart.DateSelected
                        datEnd = calWebReservationsDateEnd.DateSelected
                End Select

                Dim intStatuses As New List(Of Integer)
                Dim intBuildingIDs As New List(Of Integer)
                For Each dgr As DataGridViewRow In dgvStatuses.Rows
                    ' EditedFormattedValue includes a pending cell edit, so a checkbox the user
                    ' has just clicked counts before its edit is committed.
                    If CBool(dgr.Cells("Checked").EditedFormattedValue) Then
                        intStatuses.Add(CInt(dgr.Cells("ID").Value))
                    End If
                Next
                For Each dgr As DataGridViewRow In dgvBuildings.Rows
                    If CBool(dgr.Cells("Checked").EditedFormattedValue) Then
                        intBuildingIDs.Add(CInt(dgr.Cells("ID").Value))
                    End If
                Next

                ' The result is stored in the field as well as returned, so later calls without a
                ' refresh reuse it.
                dvwWebReservations = List.WebReservations(datStart, datEnd, intStatuses, intBuildingIDs, TELLERAUser.ID)
            End If
            Return dvwWebReservations
        Catch ex As Exception
            ErrorHandler(ex)
            Return Nothing
        Finally
            blnRefreshWebReservations = False
        End Try
    End Function

    ''' <summary>
    ''' Opens a Navigator for the reservation in the highlighted row's "ID" column and sets
    ''' blnCheckWebReservations afterward.
    ''' </summary>
    Private Sub GoToWebReservation()
        ' ********************************************************************************
        '   Purpose:	Open a new instance of a Navigator for a selected reservation.
        '   Entry:		None.
        '   Exit:		None.
        ' ********************************************************************************

        Try
            Dim dgr As DataGridViewRow = dgvWebReservations.RowSelected

            If dgr Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            End If

            Dim intID As Integer = CInt(dgr.Cells("ID").Value)

            ' The cast needs an MDI parent that is a BaseForm; otherwise it throws and
            ' ErrorHandler reports the error.
            CType(MdiParent, BaseForm).NewNavigator(intID)
            blnCheckWebReservations = True
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

#End Region

#Region " Web Requests Methods "

    ''' <summary>
    ''' Has no once-only guard; it saves settings, updates the "*" marker, reads the checked
    ''' statuses and buildings, sets up the room filter, and then binds the requests on every call.
    ''' </summary>
    Private Sub SetWebRequests()
        ' ********************************************************************************
        '   Purpose:	Retrieve & display the Web Requests data grid.
        '   Entry:		None.
        '   Exit:		None.
        ' ********************************************************************************

        Try
            Me.SaveDashboardSettings()

            DataAccessComponent.CheckWebRequests()
            If DataAccessComponent.WebRequestsExist Then
                If Not btnWebRequests.Text.EndsWith("*") Then
                    btnWebRequests.Text += "*"
                End If
            Else
                btnWebRequests.Text = btnWebRequests.Text.Replace("*", String.Empty)
            End If

            Dim lstWebRequestsStatuses As New List(Of Integer)
            Dim lstWebRequestsBuildings As New List(Of Integer)
            For Each dgrStatus As DataGridViewRow In dgvStatuses.Rows
                If CBool(dgrStatus.Cells("Checked").EditedFormattedValue) Then
                    lstWebRequestsStatuses.Add(CInt(dgrStatus.Cells("ID").Value))
                End If
            Next
            For Each dgrBuilding As DataGridViewRow In dgvBuildings.Rows
                If CBool(dgrBuilding.Cells("Checked").EditedFormattedValue) Then
                    lstWebRequestsBuildings.Add(CInt(dgrBuilding.Cells("ID").Value))
                End If
            Next

            ' A room filter is offered only when exactly one building is checked and its ID is
            ' neither -1 nor 0. The room list is loaded only while the combobox is disabled, so a
            ' room already chosen is kept across refreshes. Example: buildings {3} loads rooms for
            ' building 3; buildings {3, 5} clear and disable the room combobox.
            If lstWebRequestsBuildings.Count = 1 AndAlso _
             (Not lstWebRequestsBuildings.Contains(-1) AndAlso _
              Not lstWebRequestsBuildings.Contains(0)) Then
                If Not cboRoom.Enabled Then
                    SetRoomList(lstWebRequestsBuildings(0))
                End If
            Else
                If cboRoom.Enabled Then
                    ' SetRoomList always enables the combobox and label, so they must be disabled
                    ' after this call and not before it.
                    SetRoomList(0)
                    cboRoom.Enabled = False
                    lblRoom.Enabled = False
                End If
            End If
            Dim dvwWebRequests As DataView = List.WebRequests(lstWebRequestsStatuses, lstWebRequestsBuildings)
            ' The room filter is applied to the returned view on the client; the values -1 and
            ' -9999 leave it unfiltered. Room 12 gives the RowFilter "RoomID = 12".
            If cboRoom.Enabled AndAlso _
               cboRoom.SelectedValue <> -1 AndAlso cboRoom.SelectedValue <> -9999 Then
                dvwWebRequests.RowFilter = "RoomID = " & cboRoom.SelectedValue
            End If
            dgvWebRequests.DataSource = dvwWebRequests
            dgvWebRequests.Columns(0).HeaderText = "Date Requested (" & dvwWebRequests.Count & ")"
            dgvWebRequests.Columns(1).HeaderText = TELLERASettings.GroupTitleSingular
            ' As with web reservations, a saved column layout is not overwritten by auto-sizing.
            If Not dgvWebRequests.ColumnsSaved Then
                dgvWebRequests.AutoResizeColumn(0)
                dgvWebRequests.AutoResizeColumn(1)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Delete and Print need at least one row in the grid. Edit stays enabled for zero or one
    ''' selected row, so only a multi-row selection disables it.
    ''' </summary>
    Private Sub EnableWebRequestButtons()
        ' ********************************************************************************
        '   Purpose:	 Enable/disable the command buttons based on the rows selected.
        '   Entry:		 None.
        '   Exit:		 None.
        ' ********************************************************************************

        Try
            btnWebRequestDelete.Enabled = dgvWebRequests.Rows.Count > 0
            btnWebRequestPrint.Enabled = dgvWebRequests.Rows.Count > 0
            btnWebRequestEdit.Enabled = dgvWebRequests.SelectedRows.Count <= 1
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the status and building lists the same way SetWebRequests does but applies no room
    ''' filter, so the report can include rows that the room filter hides in the grid. An empty
    ''' result throws "No data to print." before RunReport is called.
    ''' </summary>
    Private Sub PrintWebRequests()
        ' ********************************************************************************
        '   Purpose:	Print the web requests report.
        '   Entry:		None.
        '   Exit:		None.
        ' ********************************************************************************

        Try
            Dim lstWebRequestsStatuses As New List(Of Integer)
            Dim lstWebRequestsBuildings As New List(Of Integer)
            For Each dgrStatus As DataGridViewRow In dgvStatuses.Rows
                If CBool(dgrStatus.Cells("Checked").EditedFormattedValue) Then
                    lstWebRequestsStatuses.Add(CInt(dgrStatus.Cells("ID").Value))
                End If
            Next
            For Each dgrBuilding As DataGridViewRow In dgvBuildings.Rows
                If CBool(dgrBuilding.Cells("Checked").EditedFormattedValue) Then
                    lstWebRequestsBuildings.Add(CInt(dgrBuilding.Cells("ID").Value))
                End If
            Next

            Report = New rptWebRequests
            ReportDataSource = WebRequests(lstWebRequestsStatuses, lstWebRequestsBuildings)
            If ReportDataSource.Count = 0 Then
                Throw New Exception("No data to print.", TELLERAException)
            End If
            RunReport()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the web request editor as a modeless MDI child and passes this dashboard to it through
    ''' SetDashboardForm. Show returns at once, so this method does not refresh the grid; it only
    ''' sets both check flags after opening the editor.
    ''' </summary>
    Private Sub EditWebRequest()
        ' ********************************************************************************
        '   Purpose:	Open the web request form to edit the selected request.
        '   Entry:		None.
        '   Exit:		None.
        '   Calls:		frmWebRequestEdit.
        ' ********************************************************************************

        Try
            Me.Cursor = Cursors.WaitCursor

            If dgvWebRequests.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            End If

            Dim row As DataGridViewRow
            row = dgvWebRequests.RowSelected

            Dim webRequest As New WebRequest
            ' As in EditReminder, the ID is taken from the cell whose index is ColumnsVisible.
            webRequest.Load(CInt(row.Cells(dgvWebRequests.ColumnsVisible).Value))

            Dim frmWebRequestEdit As New frmWebRequestEdit(webRequest)
            frmWebRequestEdit.MdiParent = MdiParent
            frmWebRequestEdit.SetDashboardForm(Me)
            frmWebRequestEdit.Show()
            blnCheckWebRequests = True
            DataAccessComponent.WebRequestsCheck = True
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' The confirmation defaults to No (Button2). Every selected row is deleted, not only the
    ''' highlighted one, and SetWebRequests then rebuilds the grid.
    ''' </summary>
    Private Sub DeleteWebRequests()
        ' ********************************************************************************
        '   Purpose:	Delete selected web request(s) from the database.
        '   Entry:		None.
        '   Exit:		None.
        ' ********************************************************************************

        Try
            Me.Cursor = Cursors.WaitCursor

            If dgvWebRequests.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            End If

            If MessageBox.Show("Is it OK to delete the Selected Guest Requests?", _
             "Verify Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
             MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            Dim WebRequest As New WebRequest
            ' A single WebRequest instance handles every Delete call. If one delete throws, the
            ' earlier deletes remain, and the Catch block skips the grid refresh and the flag
            ' updates.
            For Each r As DataGridViewRow In dgvWebRequests.SelectedRows
                WebRequest.Delete(CInt(r.Cells(dgvWebRequests.ColumnsVisible).Value), True)
            Next

            SetWebRequests()
            blnCheckWebRequests = True
            DataAccessComponent.WebRequestsCheck = True
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Loads the rooms for the given building and selects -1. If that leaves nothing selected, the
    ''' text is set to "(all)". The combobox and label are always enabled, so callers that need them
    ''' disabled must do that afterward.
    ''' </summary>
    Private Sub SetRoomList(ByVal intBuildingID As Integer)

        Try
            Me.cboRoom.DataSource = List.Rooms(intBuildingID, True, _
             False, TELLERAUser.ID, True)
            cboRoom.SelectedValue = -1
            If cboRoom.CheckValueSelected = Constants.EMSIDNothing Then
                cboRoom.Text = "(all)"
            End If
            cboRoom.Enabled = True
            lblRoom.Enabled = True
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

#End Region

#Region " Wait List Methods "

    ''' <summary>
    ''' Works like SetWebReservations, but the view list comes from ReminderViews() without an
    ''' argument and always starts on ThruToday instead of a saved user view.
    ''' </summary>
    Private Sub SetWaitList()
        ' ********************************************************************************
        '   Purpose:	Call routine to build & display the Wait List data grid.
        '				The dashboard event "SelectedIndexChanged" also calls the routine.
        '				Use a boolean flag to execute the routine only once.
        '   Entry:		None.
        '   Exit:		None.
        ' ********************************************************************************

        Try
            If Not blnSetWaitList Then

                blnSetWaitList = True
                cboWaitListView.DataSource = ReminderViews()
                cboWaitListView.SelectedValue = ReminderView.ThruToday

                'Set column date formats.
                dgvWaitList.DateFormat = TELLERAUser.FormatDateShortPlusDay
                dgvWaitList.TimeFormat = TELLERAUser.FormatTime
                Me.calWaitListDateStart.DateFormat = TELLERAUser.FormatDateShort
                Me.calWaitListDateEnd.DateFormat = TELLERAUser.FormatDateShort

                'Add the event handlers.
                AddHandler dgvWaitList.SelectionChanged, AddressOf dgvWaitList_SelectionChanged
                AddHandler cboWaitListView.SelectionChangeCommitted, AddressOf cboWaitListView_SelectionChangeCommitted
                AddHandler cboWaitListView.SelectedValueValidated, AddressOf cboWaitListView_SelectionChangeCommitted
                AddHandler calWaitListDateEnd.DateValidated, AddressOf calWaitListDateEnd_DateValidated
                AddHandler calWaitListDateStart.DateValidated, AddressOf calWaitListDateStart_DateValidated

                Me.FillWaitList()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

#End Region

#End Region

End Class
