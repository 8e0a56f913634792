' Edits a Term: FillForm copies the Term's properties into the controls, and GetFieldValues writes
' the control values back. Excluded dates live in calCalendar and are mirrored into
' dgvSelectedDates by SetSelectedDates whenever the calendar raises Updated; the Remove and
' Holidays buttons act on the grid's selected rows. The mode radio buttons stand for process rows
' with ID 1 and 2 in the Term's Processes view; they are decoded on load and encoded again on
' save. The warning handler for those buttons is attached only at the end of FillForm, after
' blnReadOnly has captured the loaded mode. Unchecking auto sync clears and disables its dependent
' controls.
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects

Public Class frmTermEdit

#Region " Properties "

    ''' <summary>
    ''' True when the loaded Term had neither process row selected, so rdoReadOnly was checked. It
    ''' is set once at the end of FillForm, and nothing shown changes it afterwards, so the scenario
    ''' warning keys off the starting mode, not the current one.
    ''' </summary>
    Private blnReadOnly As Boolean

#End Region

#Region " Event Procedures "

    Private Sub frmTermEdit_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' A Static local keeps its value between calls, so focus moves to txtStatus only on the
        ' first activation and not each time the user comes back to the form.
        Static blnActivated As Boolean
        Try
            If Not blnActivated Then
                Me.txtStatus.Focus()
                blnActivated = True
            End If
        Catch objException As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(objException)
        End Try
    End Sub

    Private Sub txtDescription_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTermDescription.TextChanged, txtTermCode.TextChanged
        Try
            ' Both text boxes share this handler, so the caption tracks either edit; code "T1"
            ' with description "Autumn" gives "T1 - Autumn".
            Me.Text = Me.txtTermCode.Text & " - " & Me.txtTermDescription.Text
        Catch objException As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(objException)
        End Try
    End Sub

    Private Sub calCalendar_Updated() Handles calCalendar.Updated
        ' Runs after the calendar's date set changes, so the grid and its count header stay in
        ' step with calCalendar.
        Me.SetSelectedDates()
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        Me.RemoveSelectedDates()
    End Sub

    Private Sub btnHolidays_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHolidays.Click
        Me.ViewHolidays()
    End Sub

    Private Sub dgvSelectedDates_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvSelectedDates.Click
        ' Holidays needs exactly one selected row whose cell at index 1 is non-empty; Nz turns a
        ' null cell into an empty string, so such a row gives length 0 and the button is disabled.
        ' Remove depends only on the grid having rows, not on the selection.
        If Me.dgvSelectedDates.SelectedRows.Count <> 1 Then
            Me.btnHolidays.Enabled = False
        Else
            Me.btnHolidays.Enabled = TELLERA.Common.Globals.Functions.Nz(Me.dgvSelectedDates.RowSelected.Cells(1).Value, String.Empty).ToString.Length > 0
        End If
        Me.btnRemove.Enabled = (Me.dgvSelectedDates.Rows.Count > 0)
    End Sub

    Private Sub cboPostPublishEnrollment_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPostPublishEnrollment.Leave
        Try
            ' A blank entry falls back to "Estimated", the same value FillForm shows and
            ' GetFieldValues assumes for anything other than "Actual".
            If Me.cboPostPublishEnrollment.Text = String.Empty Then Me.cboPostPublishEnrollment.Text = "Estimated"
        Catch objException As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(objException)
        End Try
    End Sub

    Private Sub cboPostPublishEnrollment_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPostPublishEnrollment.SelectionChangeCommitted, cboPostPublishEnrollment.SelectedValueValidated
        Try
            ' When the typed or chosen text matches no list item, CheckValueSelected returns
            ' EMSIDNothing and the text resets to "Estimated".
            If Me.cboPostPublishEnrollment.CheckValueSelected = Constants.EMSIDNothing Then Me.cboPostPublishEnrollment.Text = "Estimated"
        Catch objException As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(objException)
        End Try
    End Sub

    Private Sub chkAutoSync_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAutoSync.CheckedChanged
        EnableAutoSyncFields()
    End Sub

    ''' <summary>
    ''' No Handles clause: FillForm attaches this handler to three radio buttons. It fires on both
    ''' check and uncheck, and the Checked test limits the prompt to the button being turned on. The
    ''' prompt appears only for a Term that loaded read-only, has scenarios and is unpublished.
    ''' Answering No (the default button) re-checks rdoReadOnly, which unchecks the sender; that
    ''' event arrives with Checked False and passes through.
    ''' </summary>
    Private Sub rdoDefineEditCourses_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If Me.blnReadOnly _
            AndAlso DirectCast(sender, TELLERA.Common.Controls.RadioButton).Checked _
            AndAlso CType(Me.TELLERAObject, Term).ScenariosExist _
            AndAlso Not CType(Me.TELLERAObject, Term).Published Then
                If MessageBox.Show("Changes to Courses or Preferences may invalidate ALL of the Scenario results that exist for this Term. Is it OK to continue?", "Scenarios Exist", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then
                    Me.rdoReadOnly.Checked = True
                End If
            End If
        Catch objException As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(objException)
        End Try
    End Sub

    Private Sub chkAutoSyncOncePerDay_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAutoSyncOncePerDay.CheckedChanged

        Try
            ' Unchecking resets the time to midnight before disabling it; GetFieldValues treats
            ' midnight as unset when saving.
            If Me.chkAutoSyncOncePerDay.Checked Then
                Me.timAutoSyncExecutionTime.Enabled = True
            Else
                Me.timAutoSyncExecutionTime.TimeSelected = CDate("12:00 am")
                Me.timAutoSyncExecutionTime.Enabled = False
            End If
        Catch objException As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(objException)
        End Try

    End Sub


#End Region

#Region " Private Subroutines "

    ''' <summary>
    ''' Base form hook that loads the controls from the Term, sets tabs and modes, and wires the
    ''' mode handler last.
    ''' </summary>
    Protected Overrides Sub FillForm()
        Try
            MyBase.FillForm()

            'Fill the general information controls
            Me.txtTermCode.Text = DirectCast(Me.TELLERAObject, Term).TermCode
            Me.txtTermDescription.Text = DirectCast(Me.TELLERAObject, Term).TermDescription
            Me.txtStatus.Text = DirectCast(Me.TELLERAObject, Term).Status
            Me.txtNotes.Text = DirectCast(Me.TELLERAObject, Term).Notes
            Me.chkAvailableToUnits.Checked = DirectCast(Me.TELLERAObject, Term).AvailableToUnits
            Me.cboScenario.SelectedValue = DirectCast(Me.TELLERAObject, Term).ScenarioID()
            Me.chkAutoSync.Checked = DirectCast(Me.TELLERAObject, Term).AutoSync
            Me.chkAutoProcess.Checked = DirectCast(Me.TELLERAObject, Term).AutoProcess
            Me.calLastAutoSyncDate.DateSelected = DirectCast(Me.TELLERAObject, Term).LastAutoSyncDate
            Me.chkAutoSyncOncePerDay.Checked = DirectCast(Me.TELLERAObject, Term).AutoSyncOncePerDay
            Me.timAutoSyncExecutionTime.TimeSelected = DirectCast(Me.TELLERAObject, Term).AutoSyncExecutionTime
            Me.cboTimeBlockTemplate.SelectedValue = DirectCast(Me.TELLERAObject, Term).TimeBlockTemplateID
            Me.chkPostPublishOverrideExistingBookings.Visible = True
            Me.chkPostPublishOverrideExistingBookings.Checked = DirectCast(Me.TELLERAObject, Term).PostPublishOverrideExistingBookings

            ' The Boolean UseActualCount is shown through the two fixed combo texts "Actual" and
            ' "Estimated".
            If DirectCast(Me.TELLERAObject, Term).UseActualCount Then
                Me.cboPostPublishEnrollment.Text = "Actual"
            Else
                Me.cboPostPublishEnrollment.Text = "Estimated"
            End If
            ' CDate("12:00 AM") is a Date with no date part, the same as the default Date value,
            ' so a Term without a start date leaves the box empty instead of showing that value.
            If DirectCast(Me.TELLERAObject, Term).StartDate <> CDate("12:00 AM") Then
                Me.txtStartDate.Text = Format(CDate(DirectCast(Me.TELLERAObject, Term).StartDate), TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShort)
            End If
            If DirectCast(Me.TELLERAObject, Term).EndDate() <> CDate("12:00 AM") Then
                Me.txtEndDate.Text = Format(CDate(DirectCast(Me.TELLERAObject, Term).EndDate), TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShort)
            End If
            ' Uses the date-and-time short format, unlike the start and end dates, which show the
            ' date only.
            If DirectCast(Me.TELLERAObject, Term).DateLastSynchronized() <> CDate("12:00 AM") Then
                Me.txtDateLastSynchronized.Text = Format(CDate(DirectCast(Me.TELLERAObject, Term).DateLastSynchronized), TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            End If

            Me.AddSpellCheckControls(Me.txtStatus, Me.txtNotes)

            'For temporary purposes, remove the security page
            If Me.tabItem.TabPages.Contains(Me.tabSecurityProcesses) Then Me.tabItem.TabPages.Remove(Me.tabSecurityProcesses)

            ' Publish settings are read-only text here; GetFieldValues writes none of them back.
            If Not DirectCast(Me.TELLERAObject, Term).Published Then
                'Remove the publish settings page if it has not been published
                If Me.tabItem.TabPages.Contains(Me.tabPublishSettings) Then Me.tabItem.TabPages.Remove(Me.tabPublishSettings)
            Else
                'Populate the publish settings tab
                Me.txtDomain.Text = DirectCast(Me.TELLERAObject, Term).Domain
                Me.txtTerm.Text = DirectCast(Me.TELLERAObject, Term).TermCode
                Me.txtActiveScenario.Text = DirectCast(Me.TELLERAObject, Term).ScenarioDescription
                Me.txtPublishStatus.Text = DirectCast(Me.TELLERAObject, Term).PublishStatus
                Me.txtConflictStatus.Text = DirectCast(Me.TELLERAObject, Term).ConflictStatus
                Me.txtCrossListStatus.Text = DirectCast(Me.TELLERAObject, Term).CrossListStatus
                Me.chkOverrideExistingBookings.Checked = DirectCast(Me.TELLERAObject, Term).OverrideExistingBookings
                Me.txtOverrideConflictStatus.Text = DirectCast(Me.TELLERAObject, Term).OverrideConflictStatus
                Me.txtGroup.Text = DirectCast(Me.TELLERAObject, Term).GroupName
                Me.txtEventType.Text = DirectCast(Me.TELLERAObject, Term).EventType
                Me.txtReservationSource.Text = DirectCast(Me.TELLERAObject, Term).ReservationSource
                Me.txtRoomDescription.Text = DirectCast(Me.TELLERAObject, Term).UnassignedRoom
            End If

            'Go to the first tab
            Me.tabItem.SelectedTab = Me.tabDescription


            ' The rows carry ID and Selected columns; IDs 1 and 2 are the two processes the mode
            ' radio buttons stand for.
            Dim dvProcesses As DataView = DirectCast(Me.TELLERAObject, Term).Processes

            'Populate the excluded dates
            Me.calCalendar.AddDates(DirectCast(Me.TELLERAObject, Term).ExcludedDates)

            ' Decoding runs from most to least specific: both rows selected gives Both, only ID 1
            ' gives Define/Edit Courses, only ID 2 gives Set Preferences, and neither gives Read
            ' Only. Each step replaces the RowFilter.
            dvProcesses.RowFilter = "(ID = " & 1 & " OR ID = " & 2 & ") AND Selected <> 0"
            If dvProcesses.Count = 2 Then
                'Set the mode radio button to display "Both" option
                Me.rdoBoth.Checked = True
            Else
                dvProcesses.RowFilter = "ID = " & 1 & " AND Selected <> 0"
                If dvProcesses.Count <> 0 Then
                    Me.rdoDefineEditCourses.Checked = True
                Else
                    dvProcesses.RowFilter = "ID = " & 2 & " AND Selected <> 0"
                    If dvProcesses.Count <> 0 Then
                        Me.rdoSetPreferences.Checked = True
                    Else
                        Me.rdoReadOnly.Checked = True
                    End If
                End If
            End If

            ' The view goes to the picker with whichever RowFilter was applied last above.
            Me.pikProcesses.Items = dvProcesses               'Populate the processes control.

            ' Once the Term is published the active scenario can no longer be picked here.
            Me.lblActiveScenario.Enabled = Not DirectCast(Me.TELLERAObject, Term).Published
            Me.cboScenario.Enabled = Not DirectCast(Me.TELLERAObject, Term).Published

            ' Captured after the radio button has been set from the process rows, so it reflects
            ' the stored mode.
            Me.blnReadOnly = Me.rdoReadOnly.Checked

            ' Attached only now so that checking a radio button above does not raise the scenario
            ' warning while the form loads.
            AddHandler Me.rdoDefineEditCourses.CheckedChanged, AddressOf Me.rdoDefineEditCourses_CheckedChanged
            AddHandler Me.rdoSetPreferences.CheckedChanged, AddressOf Me.rdoDefineEditCourses_CheckedChanged
            AddHandler Me.rdoBoth.CheckedChanged, AddressOf Me.rdoDefineEditCourses_CheckedChanged

        Catch objException As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(objException)
        End Try
    End Sub

    Private Sub SetSelectedDates()
        Try
            ' Any calendar change marks the form as having unsaved edits.
            Me.DataChanged = True

            Me.dgvSelectedDates.DataSource = Me.calCalendar.GetSelectedDates
            ' The header carries the row count; three excluded dates show as "Date (3)".
            Me.dgvSelectedDates.Columns(0).HeaderText = "Date (" & Me.dgvSelectedDates.Rows.Count & ")"
            ' Auto-sizing is skipped when the grid has a saved column layout, so the user's widths
            ' are kept.
            If Not Me.dgvSelectedDates.ColumnsSaved Then
                Me.dgvSelectedDates.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

        Catch objException As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(objException)
        End Try
    End Sub

    Private Sub RemoveSelectedDates()
        Try
            If Me.dgvSelectedDates.SelectedRows.Count = 0 Then
                MessageBox.Show("Select (highlight) an item from the list.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Dim arlList As New ArrayList

            ' The date is read from the cell at index 2 of each selected row, so several
            ' highlighted rows are removed in one call.
            For Each drwItem As DataGridViewRow In Me.dgvSelectedDates.SelectedRows
                arlList.Add(CType(drwItem.Cells(2).Value, Date))
            Next

            Me.calCalendar.RemoveDates(arlList)
        Catch objException As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(objException)
        End Try
    End Sub

    Private Sub ViewHolidays()
        Try
            If Me.dgvSelectedDates.SelectedRows.Count = 0 Then
                MessageBox.Show("Select (highlight) an item from the list.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' Uses the date in cell index 2 of the selected row, the same column
            ' RemoveSelectedDates reads.
            Dim frmChild As New frmHolidays(CType(Me.dgvSelectedDates.RowSelected.Cells(2).Value, Date), -1)

            ' ShowDialog does not dispose the form it shows, so it is disposed explicitly once it
            ' closes.
            frmChild.ShowDialog(Me.MdiParent)
            frmChild.Dispose()

        Catch objException As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(objException)
        End Try

    End Sub

    ''' <summary>
    ''' Base form hook that copies the control values into the Term. It has no Try block, so any
    ''' exception reaches the caller.
    ''' </summary>
    Protected Overrides Sub GetFieldValues()
        MyBase.GetFieldValues()

        Dim dvProcesses As DataView = Me.pikProcesses.Items
        Dim dvrItem As DataRowView

        DirectCast(Me.TELLERAObject, Term).Status = Me.txtStatus.Text
        DirectCast(Me.TELLERAObject, Term).Notes = Me.txtNotes.Text
        DirectCast(Me.TELLERAObject, Term).AvailableToUnits = Me.chkAvailableToUnits.Checked
        DirectCast(Me.TELLERAObject, Term).ScenarioID = Me.cboScenario.CheckValueSelected
        ' Any text other than exactly "Actual" saves as an estimated count.
        If Me.cboPostPublishEnrollment.Text = "Actual" Then
            DirectCast(Me.TELLERAObject, Term).UseActualCount = True
        Else
            DirectCast(Me.TELLERAObject, Term).UseActualCount = False
        End If

        DirectCast(Me.TELLERAObject, Term).AutoSync = Me.chkAutoSync.Checked
        DirectCast(Me.TELLERAObject, Term).AutoProcess = Me.chkAutoProcess.Checked
        DirectCast(Me.TELLERAObject, Term).LastAutoSyncDate = Me.calLastAutoSyncDate.DateSelected
        DirectCast(Me.TELLERAObject, Term).AutoSyncOncePerDay = Me.chkAutoSyncOncePerDay.Checked
        DirectCast(Me.TELLERAObject, Term).TimeBlockTemplateID = Me.cboTimeBlockTemplate.CheckValueSelected
        DirectCast(Me.TELLERAObject, Term).PostPublishOverrideExistingBookings = Me.chkPostPublishOverrideExistingBookings.Checked
        ' A midnight time, which chkAutoSyncOncePerDay sets when unchecked, is stored as a fixed
        ' placeholder date literal, not as the bare time.
        If Me.timAutoSyncExecutionTime.TimeSelected = CDate("12:00 am") Then
            DirectCast(Me.TELLERAObject, Term).AutoSyncExecutionTime = #1/2/1900#
        Else
            DirectCast(Me.TELLERAObject, Term).AutoSyncExecutionTime = Me.timAutoSyncExecutionTime.TimeSelected
        End If

        ' The Term receives the calendar's whole current date set, which replaces the excluded
        ' dates loaded in FillForm.
        DirectCast(Me.TELLERAObject, Term).ExcludedDates = Me.calCalendar.DatesSelected

        ' Every mode calls MoveItems(ListAction.All) first. Both then marks rows ID 1 and 2 as
        ' Selected. Define/Edit Courses and Set Preferences mark only the first row with their ID,
        ' and Read Only marks nothing. AcceptChanges commits the edits so the rows report an
        ' Unchanged state.
        If Me.rdoBoth.Checked Then
            Me.pikProcesses.MoveItems(ListAction.All)
            dvProcesses.RowFilter = "ID = " & 1 & " OR ID = " & 2
            For Each dvrItem In dvProcesses
                dvrItem("Selected") = 1
            Next
            dvProcesses.Table.AcceptChanges()

        ElseIf Me.rdoDefineEditCourses.Checked Then
            Me.pikProcesses.MoveItems(ListAction.All)
            dvProcesses.RowFilter = "ID = " & 1
            If dvProcesses.Count <> 0 Then dvProcesses(0)("Selected") = 1
            dvProcesses.Table.AcceptChanges()

        ElseIf Me.rdoSetPreferences.Checked Then
            Me.pikProcesses.MoveItems(ListAction.All)
            dvProcesses.RowFilter = "ID = " & 2
            If dvProcesses.Count <> 0 Then dvProcesses(0)("Selected") = 1
            dvProcesses.Table.AcceptChanges()

        ElseIf Me.rdoReadOnly.Checked Then
            Me.pikProcesses.MoveItems(ListAction.All)
        End If

        ' The view is handed back with the RowFilter from the chosen branch still applied.
        DirectCast(Me.TELLERAObject, Term).Processes = dvProcesses
    End Sub

    ''' <summary>
    ''' Label captions use the configurable singular and plural titles from the settings, not fixed
    ''' words.
    ''' </summary>
    Protected Overrides Sub SetLabels()
        MyBase.SetLabels()
        Me.chkAvailableToUnits.Text = "Available To " & TELLERA.Common.Globals.Variables.TELLERASettings.AcademicUnitTitlePlural & ":"
        Me.lblGroup.Text = TELLERA.Common.Globals.Variables.TELLERASettings.GroupTitleSingular & ":"
        Me.lblRoom.Text = TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " for Unassigned Courses:"
        Me.lblDomain.Text = TELLERA.Common.Globals.Variables.TELLERASettings.DomainTitleSingular & ":"
        gbDomain.Text = TELLERA.Common.Globals.Variables.TELLERASettings.DomainTitleSingular & " Settings"
    End Sub

    Protected Overrides Sub SetFieldDataSources()
        MyBase.SetFieldDataSources()
        ' The scenario list is fetched for this Term's ID, so only its own scenarios can be
        ' chosen.
        Me.cboScenario.DataSource = TELLERA.Common.List.CampusScenarios(DirectCast(Me.TELLERAObject, Term).ID, True)
        Me.cboTimeBlockTemplate.DataSource = TELLERA.Common.List.CampusTimeBlockTemplates(True)
    End Sub

    ''' <summary>
    ''' Unchecking auto sync clears its dependents as well as disabling them. Clearing
    ''' chkAutoSyncOncePerDay raises its CheckedChanged, which also resets and disables the
    ''' execution time, so a disabled auto sync saves no stale schedule.
    ''' </summary>
    Private Sub EnableAutoSyncFields()
        Try
            If Me.chkAutoSync.Checked Then
                Me.chkAutoProcess.Enabled = True
                Me.lblLastAutoSyncDate.Enabled = True
                Me.calLastAutoSyncDate.Enabled = True
                Me.chkAutoSyncOncePerDay.Enabled = True
            Else
                Me.chkAutoProcess.Checked = False
                Me.chkAutoProcess.Enabled = False
                Me.lblLastAutoSyncDate.Enabled = False
                Me.calLastAutoSyncDate.DateSelected = CDate("12:00 am")
                Me.calLastAutoSyncDate.Enabled = False
                Me.chkAutoSyncOncePerDay.Checked = False
                Me.chkAutoSyncOncePerDay.Enabled = False
            End If
        Catch objException As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(objException)
        End Try
    End Sub




#End Region

End Class
