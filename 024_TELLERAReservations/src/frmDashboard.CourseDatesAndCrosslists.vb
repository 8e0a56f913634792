' Handles the dashboard's post-publish Course Updates page, which has a Courses tab and a
' Crosslist Validation tab. It turns that page's buttons on or off from the current selection and
' the user's security access, and it decides when two course dates may trade rooms. It also
' reloads the crosslisting view, edits course dates and swaps rooms through the stored procedures.
' Reminders can be reassigned and room conflicts viewed from here as well. The methods share the
' views dvwCourseDates and dvwCrosslistings, and a view must be retrieved before it is bound to a
' grid, as RefreshCrosslistings does before calling FillCrosslistValidation.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals

Partial Public Class frmDashboard
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region " Declarations "

    ''' <summary>
    ''' Numbering starts at 1, so each later member is one more than the one before it: Reminders is
    ''' 2 and CourseUpdates is 10.
    ''' </summary>
    Private Enum DashboardType
        Notifications = 1
        Reminders
        WebRequests
        ReconfirmDates
        BuildingHoursExceptions
        WaitList
        WebReservations
        Analytics
        ExecutiveOverview
        CourseUpdates
    End Enum

    ''' <summary>
    ''' AllDates is -1 and ThruToday is 0, so a stored value of 0 is not the same as "no filter".
    ''' </summary>
    Private Enum ReminderView
        AllDates = -1
        ThruToday = 0
        Today = 1
        Tomorrow = 2
        NextWeek = 3
        UserSpecified = 4
        ThruNextWeek = 5
    End Enum

    ''' <summary>
    ''' The members take the default values: Unchanged is 0, Changed is 1, Reviewed is 2 and
    ''' CapacityViolation is 3.
    ''' </summary>
    Private Enum SISChangePostPublish
        Unchanged
        Changed
        Reviewed
        CapacityViolation
    End Enum


#Region "Course Updates/Data"

    ''' <summary>
    ''' Holds one course date's ID together with a room's numeric ID and its display name.
    ''' </summary>
    Private Structure RoomAssignment
        Dim CourseDatesID As Integer
        Dim RoomID As Integer
        Dim Room As String
    End Structure

#End Region

#End Region

#Region " Private Methods "

#Region "*** Dashboard ***"

#Region "Course Updates"

    ''' <summary>
    ''' Recomputes every Course Updates button from whichever tab is showing, how many rows are
    ''' selected and the current user's security access, so it should run after any change of tab,
    ''' selection or data.
    ''' </summary>
    Private Sub EnableCourseUpdatesButtons()
        Try
            If tabPostPublishCourses.SelectedTab Is tabCourses Then
                ' Process needs both Process and Create access on the Courses tab, while the
                ' crosslist branch below needs only SISPostPublishChanges2.
                btnCourseUpdatesProcess.Enabled = (Variables.TELLERAUser.SecurityAccess(SecurityProcess.Process) AndAlso Variables.TELLERAUser.SecurityAccess(SecurityProcess.Create))
                ' With nothing selected, the action buttons stay available and the history and
                ' preference lists are loaded for ID 0.
                If dgvCourses.RowSelected Is Nothing Then
                    btnCourseUpdatesOpen.Enabled = True
                    btnCourseUpdatesAssign.Enabled = True
                    btnCourseUpdatesSwap.Enabled = True
                    btnCourseUpdatesShare.Enabled = True
                    btnCourseUpdatesUnshare.Enabled = True
                    dgvCourseDatesHistory.DataSource = Common.LocalList.History(ParentType.Course, 0, False)
                    dgvPreferences.DataSource = CType(MdiParent, TELLERA.Common.BaseObjects.BaseForm).GetCourseDatesPreferences(0)
                ElseIf dgvCourses.SelectedRows.Count > 1 Then
                    btnCourseUpdatesOpen.Enabled = False
                    btnCourseUpdatesAssign.Enabled = False
                    ' A swap needs exactly two rows; for example, three selected rows always
                    ' disable Swap whatever their schedules are.
                    If dgvCourses.SelectedRows.Count = 2 Then
                        Dim course1 As DataGridViewRow = dgvCourses.SelectedRows(0)
                        Dim course2 As DataGridViewRow = dgvCourses.SelectedRows(1)
                        If CoursesCanSwap(course1, course2) Then
                            btnCourseUpdatesSwap.Enabled = True
                        Else
                            btnCourseUpdatesSwap.Enabled = False
                        End If
                    Else
                        btnCourseUpdatesSwap.Enabled = False
                    End If
                    btnCourseUpdatesShare.Enabled = False
                    btnCourseUpdatesUnshare.Enabled = False

                Else
                    Dim dgr As DataGridViewRow = dgvCourses.RowSelected
                    ' The row's ChangeType cell is cast to CampusChangeType, so a value outside
                    ' that enum matches no case and leaves the buttons as they were.
                    Select Case CType(dgr.Cells("ChangeType").Value, CampusChangeType)
                        Case CampusChangeType.Unchanged
                            btnCourseUpdatesOpen.Enabled = True
                            btnCourseUpdatesAssign.Enabled = False
                            btnCourseUpdatesShare.Enabled = False
                            btnCourseUpdatesUnshare.Enabled = False
                            SetCourseDatesInfo(False)
                        Case CampusChangeType.RoomConflict
                            ' The wait cursor set here is put back to the default in the Finally
                            ' block.
                            Cursor = Cursors.WaitCursor
                            btnCourseUpdatesOpen.Enabled = True
                            btnCourseUpdatesAssign.Enabled = True
                            btnCourseUpdatesShare.Enabled = False
                            btnCourseUpdatesUnshare.Enabled = False
                            SetCourseDatesInfo(False)
                        Case CampusChangeType.CapacityViolation
                            btnCourseUpdatesOpen.Enabled = True
                            btnCourseUpdatesAssign.Enabled = True
                            btnCourseUpdatesShare.Enabled = False
                            btnCourseUpdatesUnshare.Enabled = False
                            SetCourseDatesInfo(True)
                        Case CampusChangeType.CourseChange
                            btnCourseUpdatesOpen.Enabled = True
                            btnCourseUpdatesAssign.Enabled = True
                            ' Share and Unshare depend on whether the "Shares Space" cell is
                            ' blank, with null counted as blank, so exactly one of the two is
                            ' enabled.
                            btnCourseUpdatesShare.Enabled = Functions.Nz(dgr.Cells("Shares Space").Value, String.Empty) = String.Empty
                            btnCourseUpdatesUnshare.Enabled = Functions.Nz(dgr.Cells("Shares Space").Value, String.Empty) <> String.Empty
                            dgvCourseDatesHistory.DataSource = Common.LocalList.History(ParentType.Course, 0, False)
                            dgvPreferences.DataSource = CType(MdiParent, TELLERA.Common.BaseObjects.BaseForm).GetCourseDatesPreferences(0)
                        Case CampusChangeType.SectionChange
                            btnCourseUpdatesOpen.Enabled = True
                            btnCourseUpdatesAssign.Enabled = True
                            btnCourseUpdatesShare.Enabled = False
                            btnCourseUpdatesUnshare.Enabled = False
                            dgvCourseDatesHistory.DataSource = Common.LocalList.History(ParentType.Course, 0, False)
                            dgvPreferences.DataSource = CType(MdiParent, TELLERA.Common.BaseObjects.BaseForm).GetCourseDatesPreferences(0)
                    End Select
                    ' Open is set again here after the Select, so for a single selected row it
                    ' always depends on ViewBookingProperties access and a nonzero ReservationID,
                    ' whatever the case above set.
                    btnCourseUpdatesOpen.Enabled = (Variables.TELLERAUser.SecurityAccess(SecurityProcess.ViewBookingProperties) AndAlso dgr.Cells("ReservationID").Value <> 0)
                    btnCourseUpdatesSwap.Enabled = False

                End If
                ' An academic administrator can edit with any selection, while a user of
                ' administrator type needs exactly one selected row.
                btnCourseUpdatesEdit.Enabled = ((dgvCourses.SelectedRows.Count = 1 AndAlso Variables.TELLERAUser.Type = UserType.Administrator) OrElse Variables.TELLERAUser.AcademicType = AcademicType.Administrator)
            Else
                btnCourseUpdatesProcess.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.SISPostPublishChanges2)
                btnCourseUpdatesShare.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.SISPostPublishChanges2)
                btnCourseUpdatesUnshare.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.SISPostPublishChanges2)
                btnCourseUpdatesChangeParent.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.SISPostPublishChanges2)
                ' On the crosslist tab the selection only affects Open, and Swap is always off.
                If dgvCrosslistValidation.RowSelected Is Nothing Then
                    btnCourseUpdatesOpen.Enabled = True
                ElseIf dgvCrosslistValidation.SelectedRows.Count > 1 Then
                    btnCourseUpdatesOpen.Enabled = False
                Else
                    Dim dgr As DataGridViewRow = dgvCrosslistValidation.RowSelected
                    btnCourseUpdatesOpen.Enabled = (Variables.TELLERAUser.SecurityAccess(SecurityProcess.ViewBookingProperties) AndAlso dgr.Cells("ReservationID").Value <> 0)
                End If

                btnCourseUpdatesSwap.Enabled = False
                btnCourseUpdatesEdit.Enabled = ((dgvCrosslistValidation.SelectedRows.Count = 1 AndAlso Variables.TELLERAUser.Type = UserType.Administrator) OrElse Variables.TELLERAUser.AcademicType = AcademicType.Administrator)
            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub


    ''' <summary>
    ''' Returns True only when the two rows have identical schedules and their rooms either
    ''' cross-match or both rows have a CurrentRoomID of -1; an exception returns False.
    ''' </summary>
    Private Function CoursesCanSwap(course As DataGridViewRow, swapCourse As DataGridViewRow) As Boolean
        Dim blnDatesEqual As Boolean
        Dim blnResult As Boolean

        Try
            ' Each of the five schedule cells is compared as a string, with null read as empty.
            ' Two rows that are both null in a column therefore count as equal in that column.
            blnDatesEqual = (Functions.Nz(course.Cells("Days").Value, String.Empty) = Functions.Nz(swapCourse.Cells("Days").Value, String.Empty) AndAlso
                Functions.Nz(course.Cells("Start Date").Value, String.Empty) = Functions.Nz(swapCourse.Cells("Start Date").Value, String.Empty) AndAlso
                            Functions.Nz(course.Cells("End Date").Value, String.Empty) = Functions.Nz(swapCourse.Cells("End Date").Value, String.Empty) AndAlso
                Functions.Nz(course.Cells("Start Time").Value, String.Empty) = Functions.Nz(swapCourse.Cells("Start Time").Value, String.Empty) AndAlso
                            Functions.Nz(course.Cells("End Time").Value, String.Empty) = Functions.Nz(swapCourse.Cells("End Time").Value, String.Empty))

            ' Cross-match example: row A has TELLERARoomID 12 and CurrentRoomID 7, row B has
            ' TELLERARoomID 7 and CurrentRoomID 12, so each row's room is the other's current room.
            Dim blnRoomsEqual As Boolean = (course.Cells("TELLERARoomID").Value = swapCourse.Cells("CurrentRoomID").Value AndAlso
                  swapCourse.Cells("TELLERARoomID").Value = course.Cells("CurrentRoomID").Value)

            ' Example: both rows have Days "MWF" with the same dates and times and a CurrentRoomID
            ' of -1, so the swap is allowed even if their TELLERARoomID values differ.
            Dim blnDatesNull As Boolean = (course.Cells("CurrentRoomID").Value = -1 AndAlso swapCourse.Cells("CurrentRoomID").Value = -1)


            blnResult = (blnDatesEqual AndAlso (blnRoomsEqual OrElse blnDatesNull))

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

        Return blnResult


    End Function


    ''' <summary>
    ''' Binds the crosslisting view to its grid and titles column 11 with the configured singular
    ''' room term. That column is auto-sized only when the grid has no saved column layout.
    ''' </summary>
    Private Sub FillCrosslistValidation()
        Try

            ' dvwCrosslistings must already have been retrieved; RefreshCrosslistings does that
            ' just before calling this.
            dgvCrosslistValidation.DataSource = dvwCrosslistings
            dgvCrosslistValidation.IDColumn = dgvCourses.ColumnsVisible + 1

            dgvCrosslistValidation.Columns(11).HeaderText = Variables.TELLERASettings.RoomTitleSingular
            If Not dgvCrosslistValidation.ColumnsSaved Then dgvCrosslistValidation.AutoResizeColumn(11, DataGridViewAutoSizeColumnMode.DisplayedCells)

            btnCourseUpdatesOpen.Enabled = True
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes the crosslistings as an ordinary refresh, not one caused by a change of domain
    ''' term.
    ''' </summary>
    Private Sub RefreshCrosslistings()
        RefreshCrosslistings(False)
    End Sub

    ''' <summary>
    ''' Reloads the crosslistings for the selected domain term, brings the previous selection back
    ''' and picks a tab. When the blnDomainTermChange flag is False and both lists are empty, it
    ''' also clears the term's auto-sync flag.
    ''' </summary>
    Private Sub RefreshCrosslistings(blnDomainTermChange As Boolean)
        Try
            Dim intDomainTermID As Integer
            Dim intCrosslistingID As Integer

            If dgvDomainTerms.RowSelected Is Nothing Then
                ' With no domain term selected, 0 is passed to the procedure as the term ID.
                intDomainTermID = 0
            Else
                intDomainTermID = dgvDomainTerms.RowSelected.Cells("ID").Value
            End If

            ' The selected crosslisting ID is read before the reload so the same row can be
            ' selected again afterwards; with several rows selected it stays 0 and nothing is
            ' reselected.
            If Not dgvCrosslistValidation.RowSelected Is Nothing AndAlso dgvCrosslistValidation.SelectedRows.Count = 1 Then
                intCrosslistingID = dgvCrosslistValidation.RowSelected.Cells("ID").Value
            End If

            Dim DataAccess As New Common.DataAccessComponent
            Dim parameters As SqlParameterCollection = DataAccess.ParameterCollection
            Try

                parameters.Add("@DomainTermID", SqlDbType.Int).Value = intDomainTermID

                dvwCrosslistings = DataAccess.Retrieve("tellera_CAM_PostPublishCrosslistValidation", "Course", parameters)

                FillCrosslistValidation()

                ' Example: there are no course dates, 3 crosslistings, and the Courses tab is
                ' showing, so the crosslist tab is selected. Every other combination selects the
                ' Courses tab, even when the crosslist tab was already showing.
                If dvwCourseDates.Count = 0 AndAlso dvwCrosslistings.Count > 0 AndAlso tabPostPublishCourses.SelectedTab Is tabCourses Then
                    tabPostPublishCourses.SelectedTab = tabCrosslistValidation
                Else
                    tabPostPublishCourses.SelectedTab = tabCourses
                End If

                If intCrosslistingID > 0 Then
                    If dgvCrosslistValidation.RowCount > 0 Then
                        dgvCrosslistValidation.SelectItem(intCrosslistingID)
                    End If
                End If

                ' Runs only when both views are empty, which means the term has no pending updates
                ' left. In that case AutoSyncUpdatesExist is set to False and the domain term list
                ' is refilled.
                If Not blnDomainTermChange AndAlso dvwCourseDates.Count = 0 AndAlso dvwCrosslistings.Count = 0 Then
                    If intDomainTermID <> 0 Then
                        ' The collection still holds @DomainTermID from the retrieval, so it is
                        ' cleared before the update's parameters are added.
                        parameters.Clear()
                        parameters.Add("@ID", SqlDbType.Int).Value = intDomainTermID
                        parameters.Add("@AutoSyncUpdatesExist", SqlDbType.Bit).Value = False
                        DataAccess.Execute("tellera_CAM_AutoSyncDomainTerm_Update", parameters)
                    End If

                    FillDomainTerms()

                End If


                parameters = Nothing
            Finally
                ' The data component is disposed in Finally, so it is released even when the
                ' retrieval or the update throws.
                DataAccess.Dispose()
                DataAccess = Nothing
            End Try

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the history and preferences for the row selected in dgvCourses and expands the lower
    ''' panel. The caller must make sure a row is selected, because RowSelected is read without a
    ''' null check.
    ''' </summary>
    Private Sub SetCourseDatesInfo(ByVal blnSelectPreferences As Boolean)
        dgvCourseDatesHistory.DataSource = Common.LocalList.History(ParentType.Course, dgvCourses.RowSelected.Cells("ID").Value, False)
        dgvPreferences.DataSource = CType(MdiParent, TELLERA.Common.BaseObjects.BaseForm).GetCourseDatesPreferences(dgvCourses.RowSelected.Cells("ID").Value)
        If blnSelectPreferences Then
            tabCourseDatesInfo.SelectedTab = tabPreferences
        End If

        splCourses.Panel2Collapsed = False
    End Sub

    ''' <summary>
    ''' Reads which tab is showing before refilling the domain terms, then reloads only that tab's
    ''' list.
    ''' </summary>
    Private Sub RefreshCourseData()
        Try
            Dim blnCourses As Boolean
            blnCourses = (tabPostPublishCourses.SelectedTab Is tabCourses)

            FillDomainTerms()

            If blnCourses Then
                RefreshCourseDates()
            Else
                RefreshCrosslistings()
            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Does nothing when the Edit button is disabled, so it follows the same rules as
    ''' EnableCourseUpdatesButtons.
    ''' </summary>
    Private Sub EditCourseDates()
        Try
            If Not btnCourseUpdatesEdit.Enabled Then Exit Sub

            Dim blnCourses As Boolean = (tabPostPublishCourses.SelectedTab Is tabCourses)

            If (blnCourses AndAlso dgvCourses.RowSelected Is Nothing) OrElse (Not blnCourses AndAlso dgvCrosslistValidation.RowSelected Is Nothing) Then
                ' The thrown exception carries Variables.TELLERAException as its inner exception
                ' and is passed to Functions.ErrorHandler.
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            Dim intCourseDatesID As Integer
            If blnCourses Then
                intCourseDatesID = dgvCourses.RowSelected.Cells("ID").Value
            Else
                intCourseDatesID = dgvCrosslistValidation.RowSelected.Cells("ID").Value
            End If

            ' The course dates are reloaded only when the parent form's EditCourseDates returns
            ' True.
            If CType(MdiParent, TELLERA.Common.BaseObjects.BaseForm).EditCourseDates(intCourseDatesID) Then
                RefreshCourseData()
                ' From the crosslist tab, RefreshCourseData reloads only the crosslistings, so the
                ' course dates are reloaded here too and the Courses tab shows the edit.
                If Not blnCourses Then
                    RefreshCourseDates()
                End If

            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Expects exactly two selected rows in dgvCourses. Swap is enabled only when CoursesCanSwap
    ''' approves such a pair.
    ''' </summary>
    Private Sub SwapCourseDatesRooms()
        Try
            If MessageBox.Show("Are you sure you want to Process and Swap the " + Variables.TELLERASettings.RoomTitlePlural + " on the selected Course Dates?", "Swap " + Variables.TELLERASettings.RoomTitlePlural, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub

            Dim dgrCourse As DataGridViewRow
            Dim dgrSwap As DataGridViewRow

            dgrCourse = dgvCourses.SelectedRows(0)
            dgrSwap = dgvCourses.SelectedRows(1)

            Dim intCourseDatesID As Integer = dgrCourse.Cells("ID").Value
            Dim intCurrentRoomID As Integer = dgrCourse.Cells("TELLERARoomID").Value
            Dim intSwapCourseDatesID As Integer = dgrSwap.Cells("ID").Value
            Dim intSwapCurrentRoomID As Integer = dgrSwap.Cells("TELLERARoomID").Value

            ' Example: row A has TELLERARoomID 12 and row B has 7, so after these two lines A
            ' holds 7 and B holds 12.
            dgrCourse.Cells("TELLERARoomID").Value = intSwapCurrentRoomID
            dgrSwap.Cells("TELLERARoomID").Value = intCurrentRoomID

            'unassign room from both
            Dim data As New Common.DataAccessComponent
            Dim parameters As SqlParameterCollection = data.ParameterCollection


            parameters.Add("@CourseDatesID", SqlDbType.Int).Value = intCourseDatesID
            parameters.Add("@SwapCourseDatesID", SqlDbType.Int).Value = intSwapCourseDatesID
            ' Both course dates lose their rooms in the database before ProcessCourses runs.
            ' ProcessCourses runs after the grid cells were exchanged, so the exchanged room IDs
            ' are what the grid holds when it runs.
            data.Execute("tellera_CAM_PostPublishSwap_UnassignRooms", parameters)
            data.Dispose()

            ' The course dates are reloaded only when ProcessCourses returns True.
            If ProcessCourses() Then
                RefreshCourseDates()
            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub


#End Region

#Region "Reminders"

    ''' <summary>
    ''' Gives every selected reminder to a user picked in frmUserSelector. Nothing is changed unless
    ''' the user confirms both the picker and the question, whose default answer is No.
    ''' </summary>
    Private Sub ReassignReminders()
        Dim frm As frmUserSelector

        Dim oData As TELLERA.Common.DataAccessComponent
        Dim oParams As SqlClient.SqlParameterCollection

        Dim items As List(Of Integer)

        Try
            Me.Cursor = Cursors.WaitCursor

            If dgvReminders.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            frm = New frmUserSelector
            If frm.ShowDialog(MdiParent) = DialogResult.OK Then
                If MessageBox.Show("Are you sure you want to reassign the selected Reminders to '" & frm.UserName & "'?", "Reassign Reminders", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    oData = New TELLERA.Common.DataAccessComponent
                    oParams = oData.ParameterCollection

                    items = New List(Of Integer)
                    For Each dgr As DataGridViewRow In dgvReminders.SelectedRows
                        ' Each reminder's ID is read from the cell whose index equals the grid's
                        ' ColumnsVisible count.
                        items.Add(dgr.Cells(dgvReminders.ColumnsVisible).Value)
                    Next

                    oParams.Add("@UserID", SqlDbType.Int).Value = frm.UserID
                    ' The collected IDs are passed to the procedure as one XML value built by
                    ' GetIDsXML under the name "Reminders".
                    oParams.Add("@ReminderList", SqlDbType.Xml).Value = Common.Functions.GetIDsXML(items, "Reminders")
                    oParams.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
                    oData.Execute("tellera_RES_ReassignReminders", oParams)

                    ' Both flags are set before FillReminderList so that the refill sees them.
                    blnRefreshReminders = True
                    blnCheckReminders = True
                    FillReminderList()
                End If
            End If


        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            ' oData and frm stay Nothing when the method leaves early, so each is disposed only if
            ' it was created.
            If oData IsNot Nothing Then oData.Dispose()
            If frm IsNot Nothing Then frm.Dispose()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Opens a modeless child window listing bookings that conflict with the selected course date's
    ''' TELLERARoomID.
    ''' </summary>
    Private Sub ViewConflicts()
        ' Needs a selected row; its ID and TELLERARoomID go to the conflicts procedure.
        Try
            If dgvCourses.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            Dim data As New Common.DataAccessComponent
            Dim parameters As SqlParameterCollection = data.ParameterCollection

            parameters.Add("@CourseDatesID", SqlDbType.Int).Value = dgvCourses.RowSelected.Cells("ID").Value
            parameters.Add("@RoomID", SqlDbType.Int).Value = dgvCourses.RowSelected.Cells("TELLERARoomID").Value

            ' The component is disposed right after the retrieval, and the DataView it returned is
            ' then handed to the new window.
            Dim dvwConflicts As DataView = data.Retrieve("tellera_CAM_PostPublish_Conflicts", "Date, TimeBookingStart, Room", parameters)
            data.Dispose()

            Dim frm As New frmViewBookings(dvwConflicts)
            frm.Text = "View Conflicts"
            frm.MdiParent = MdiParent
            ' Show rather than ShowDialog leaves the dashboard usable, and the window shares the
            ' dashboard's MDI parent.
            frm.Show()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#End Region

End Class
