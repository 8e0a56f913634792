' Fills a course navigator form from objCourse and wires its buttons, grids and tabs to actions.
' Loading runs FillForm, which sets the header labels, binds the course history, active and
' inactive course dates, date history and user-defined fields, and then enables buttons by user
' type, unit access and security process. SetCourseDates also loads the shared space, cross
' listing and common exam room grids from stored procedures, and it removes any of those tabs, or
' the inactive dates tab, when there are no rows. The two course-date grids share one selection
' handler. FillForm attaches it only after binding, so SetCourseDates calls it directly for the
' preselected date. Edit buttons open modal dialogs, and when they return OK the form is refilled
' or refreshed.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports System.Data.SqlClient
Imports TELLERA.Common.Controls
Imports TELLERA.Common.BaseObjects

Partial Public Class frmCourseNavigator
    Inherits TELLERA.Common.BaseObjects.GenericForm

    ''' <summary>
    ''' blnSelectionChanging guards the grids' SelectionChanged against re-entry; blnUDFsLoaded is set once the user-defined fields are loaded.
    ''' </summary>
    Private blnSelectionChanging As Boolean
    Private blnUDFsLoaded As Boolean

#Region "Declarations.. Public"

    ''' <summary>
    ''' Chains to the three-argument constructor and then stores the course date ID, so
    ''' SetCourseDates selects that date on load. Assigning intScenario and strScenario again after
    ''' the chained call makes this constructor's arguments the values in effect, whatever the
    ''' chained constructor set.
    ''' </summary>
    Public Sub New(ByVal intCourseID As Integer, ByVal intCourseDateID As Integer, ByVal intScenarioID As Integer, ByVal strScenarioDescription As String)

        Me.New(intCourseID, intScenarioID, strScenarioDescription)

        intCourseDatesID = intCourseDateID
        intScenario = intScenarioID
        strScenario = strScenarioDescription
    End Sub

#End Region

#Region "Form Events"

    ''' <summary>
    ''' All binding happens in FillForm, so the grids and labels are first populated here rather
    ''' than in a constructor.
    ''' </summary>
    Private Sub frmCourseNavigator_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

    ''' <summary>
    ''' One handler serves the four Close buttons on different tabs, and
    ''' tabCourseDatesItems_SelectedIndexChanged makes whichever one matches the visible tab the
    ''' form's CancelButton, so Escape closes the form there too.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHistoryClose.Click, btnPreferenceClose.Click, btnFinalExamSettingsClose.Click, btnSameRoomClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' No Handles clause: FillForm attaches this to the SelectionChanged event of both
    ''' dgvCourseDates and dgvInactiveCourseDates, and SetCourseDates calls it directly with
    ''' dgvCourseDates as sender.
    ''' </summary>
    Private Sub dgvCourseDates_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            ' The blnSelectionChanging flag blocks re-entry. ClearSelection on the other grid raises
            ' SelectionChanged again, and both grids share this handler, so without the flag each
            ' grid would keep clearing the other.
            If blnSelectionChanging Then Exit Sub
            blnSelectionChanging = True

            If sender Is dgvCourseDates Then
                dgvInactiveCourseDates.ClearSelection()

                If Not dgvCourseDates.RowSelected Is Nothing Then
                    ' The button caption follows the selected row's RecordState: Active gives
                    ' Delete, Cancelled gives Uncancel, and Pending or ReadyToSubmit give Cancel.
                    ' Any other state leaves the previous caption in place. The inactive grid
                    ' never changes the caption.
                    Select Case CType(dgvCourseDates.RowSelected.Cells("RecordState").Value, CampusRecordState)
                        Case CampusRecordState.Active
                            btnCourseDatesRecordState.Text = "D&elete"
                        Case CampusRecordState.Cancelled
                            btnCourseDatesRecordState.Text = "Uncance&l"
                        Case CampusRecordState.Pending, CampusRecordState.ReadyToSubmit
                            btnCourseDatesRecordState.Text = "C&ancel"
                    End Select
                End If
            ElseIf sender Is dgvInactiveCourseDates Then
                dgvCourseDates.ClearSelection()
            End If

            ' Both branches end here, so the item panels and history always follow whichever grid
            ' now holds the selection, or show nothing when neither does.
            SetCourseDatesItems()
            SetHistory()

            blnSelectionChanging = False
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Also handles a double-click on the grid, so the Enabled check makes a double-click obey the
    ''' same permissions that FillForm applied to the button.
    ''' </summary>
    Private Sub btnCourseDatesEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCourseDatesEdit.Click, dgvCourseDates.DoubleClick
        Try
            If Not btnCourseDatesEdit.Enabled Then
                Exit Sub
            End If

            If dgvCourseDates.RowSelected Is Nothing Then
                ' Throwing sends the prompt through the Catch below to ErrorHandler instead of
                ' showing a message box inline.
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            End If

            Dim objCourseDates As New CourseDates
            Dim objNavigator As frmCourseDatesEdit

            ' The ID is kept in the form field rather than a local, so it becomes the date that
            ' SetCourseDates reselects the next time the grids are bound.
            intCourseDatesID = dgvCourseDates.RowSelected.Cells("ID").Value

            objCourseDates.Load(intCourseDatesID, intScenario)
            ' The loaded date gets the course's domain and permission flags, so the edit form can
            ' apply the same rights the navigator used.
            objCourseDates.DomainID = objCourse.DomainID
            objCourseDates.DefineEditCourses = objCourse.DefineEditCourses
            objCourseDates.SetCoursePreferences = objCourse.SetCoursePreferences

            objNavigator = New frmCourseDatesEdit(objCourseDates) With {.ScenarioID = intScenario, .Scenario = strScenario}
            ' Only an OK result refreshes the course, so cancelling the dialog leaves the grids
            ' and the current selection untouched.
            If objNavigator.ShowDialog(MdiParent) = DialogResult.OK Then
                RefreshCourse(objCourseDates.CourseID)
            End If

            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed
            ' explicitly here.
            objNavigator.Dispose()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnCourseDatesRecordState_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCourseDatesRecordState.Click
        ChangeCourseDatesRecordState()
    End Sub

    Private Sub btnCourseEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCourseEdit.Click
        Try
            Dim objNavigator As frmCourseEdit

            ' Reloads the course by its own ID before editing, so the edit form starts from stored
            ' values rather than those read when the navigator opened.
            objCourse.Load(objCourse.ID)

            objNavigator = New frmCourseEdit(objCourse)
            If objNavigator.ShowDialog(MdiParent) = DialogResult.OK Then
                ' FillForm rebinds every grid and label and reapplies button permissions after the
                ' course was saved.
                FillForm()
            End If

            objNavigator.Dispose()
            objNavigator = Nothing
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnHistoryView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHistoryView.Click, dgvHistory.DoubleClick
        ViewHistory()
    End Sub

    ''' <summary>
    ''' Switching the outer tab drops any selection in both date grids before the panels are reset.
    ''' </summary>
    Private Sub tabCourseDates_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabCourseDates.SelectedIndexChanged
        Try

            dgvCourseDates.ClearSelection()
            dgvInactiveCourseDates.ClearSelection()

            SetPreferencePanel()

            If tabCourseDates.SelectedTab Is tabUDFs Then
                ' The blnUDFsLoaded flag loads user-defined fields only on the first visit to this tab. Later
                ' visits keep the rows already shown.
                If Not blnUDFsLoaded Then
                    blnUDFsLoaded = True
                    SetUDFs()
                End If
            End If

            If tabCourseDates.SelectedTab Is tabDates Then
                If dgvCourseDates.RowCount > 0 Then
                    ' Setting Selected raises SelectionChanged, which runs the shared handler, so
                    ' returning to the Dates tab refreshes the items and history for the first
                    ' row.
                    dgvCourseDates.Rows(0).Selected = True
                End If
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnCourseRecordState_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCourseRecordState.Click
        ChangeCourseRecordState()
    End Sub

    Private Sub btnCopyPreferences_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyPreferences.Click
        CopyPreferences()
    End Sub

    Private Sub btnPastePreferences_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPastePreferences.Click
        PastePreferences()
    End Sub

    Private Sub btnOpenSharedSpace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvSharedSpace.DoubleClick, btnOpenSharedSpace.Click
        OpenSharedSpace()
    End Sub

    Private Sub btnOpenCrossListing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvCrossListings.DoubleClick, btnOpenCrossListing.Click
        OpenCrossListing()
    End Sub

    Private Sub btnOpenCommonExamRoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvCommonExamRoom.DoubleClick, btnOpenCommonExamRoom.Click
        OpenCommonExamRoom()
    End Sub

    Private Sub btnViewCourseHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvCourseHistory.DoubleClick, btnViewCourseHistory.Click
        ' Passes True, where the course-date history button calls ViewHistory with no argument.
        ViewHistory(True)
    End Sub

    Private Sub btnCourseDatesNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCourseDatesNew.Click
        CreateCourseDates()
    End Sub

    ''' <summary>
    ''' A double-click edits only when the Edit button is enabled, so it follows the same rule as
    ''' the button.
    ''' </summary>
    Private Sub dgvUDFs_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvUDFs.DoubleClick
        Try
            If btnUDFEdit.Enabled Then
                EditUserDefinedField()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Delete also needs a selected row, and Insert needs only the New button to be enabled. Other
    ''' keys do nothing.
    ''' </summary>
    Private Sub dgvUDFs_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvUDFs.KeyUp
        Try
            If e.KeyCode = Keys.Delete Then
                If btnUDFDelete.Enabled AndAlso Not (dgvUDFs.RowSelected Is Nothing) Then
                    DeleteUserDefinedFields()
                End If
            End If

            If e.KeyCode = Keys.Insert Then
                If btnUDFNew.Enabled Then
                    AddNewUserDefinedField()
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each change of selection recomputes the user-defined field buttons.
    ''' </summary>
    Private Sub dgvUDFs_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvUDFs.SelectionChanged
        SetUDFButtons()
    End Sub

    Private Sub btnUDFNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUDFNew.Click
        AddNewUserDefinedField()
    End Sub

    Private Sub btnUDFEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUDFEdit.Click
        EditUserDefinedField()
    End Sub

    Private Sub btnUDFDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUDFDelete.Click
        DeleteUserDefinedFields()
    End Sub

    Private Sub btnNavigator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavigator.Click
        ' FillForm enables this button only when the course has a nonzero ReservationID and the
        ' user has OpenNavigator access.
        DirectCast(MdiParent, BaseForm).NewNavigator(objCourse.ReservationID)
    End Sub

    ''' <summary>
    ''' Other tabs leave CancelButton as it was last set.
    ''' </summary>
    Private Sub tabCourseDatesItems_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabCourseDatesItems.SelectedIndexChanged
        Try
            If tabCourseDatesItems.SelectedTab Is tabPreferences Then
                CancelButton = btnPreferenceClose
            ElseIf tabCourseDatesItems.SelectedTab Is tabFinalExamSettings Then
                CancelButton = btnFinalExamSettingsClose
            ElseIf tabCourseDatesItems.SelectedTab Is tabHistory Then
                CancelButton = btnHistoryClose
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region "Methods"

    Private Sub FillForm()
        Try

            ' blnLoading stays True for the whole fill. It is reset only at the end of the Try, so
            ' an exception leaves it True.
            blnLoading = True

            ' The caption changes only when a scenario description was given, and otherwise it
            ' keeps the existing text.
            If strScenario <> String.Empty Then
                Text = "Course Navigator - " & strScenario
            End If

            dgvCourseDates.DateFormat = TELLERAUser.FormatDateShortPlusDay
            dgvCourseDates.TimeFormat = TELLERAUser.FormatTime

            dgvInactiveCourseDates.DateFormat = TELLERAUser.FormatDateShortPlusDay
            dgvInactiveCourseDates.TimeFormat = TELLERAUser.FormatTime

            dgvSharedSpace.TimeFormat = TELLERAUser.FormatTime

            dgvCrossListings.TimeFormat = TELLERAUser.FormatTime

            ' Tab and label captions are built from site settings, such as the singular room
            ' title.
            lblUnitLabel.Text = TELLERASettings.AcademicUnitTitleSingular & ":"
            tabCrossListings.Text = TELLERASettings.SISTitle & " Cross Listings"
            tabCommonExamRoom.Text = "Common Exam " & TELLERASettings.RoomTitleSingular
            tabSameRoom.Text = "Same " & TELLERASettings.RoomTitleSingular

            TELLERAUser.AddCourseCRN(objCourse.CRN)

            SetCourseInfo()

            ' The False argument is the third parameter of LocalList.History for the course's own
            ' history grid.
            dgvCourseHistory.DataSource = LocalList.History(ParentType.Course, objCourse.ID, False)

            ' SetCourseDates also loads the shared space, cross listing and common exam room
            ' grids.
            SetCourseDates()
            SetHistory(True)

            SetUDFs()

            ' Both conditions are required: a course with ReservationID 0 never enables the
            ' navigator button, whatever the user's access.
            btnNavigator.Enabled = objCourse.ReservationID <> 0 AndAlso TELLERAUser.SecurityAccess(SecurityProcess.[OpenNavigator])

            ' Users who are administrators by neither user type nor academic type, and who lack
            ' unit access, lose every editing button. For everyone else, DefineEditCourses picks
            ' the branch. When it is false, editing, record-state and new-date buttons are
            ' disabled, and Copy Preferences depends on SetCoursePreferences plus
            ' CopySectionPreferences access. When it is true, each button needs its own security
            ' process and Copy Preferences is disabled. For example, an administrator on a course
            ' with DefineEditCourses False and SetCoursePreferences True can only copy
            ' preferences. btnCourseDatesEdit is changed only in the first branch.
            If TELLERAUser.Type <> UserType.Administrator AndAlso TELLERAUser.AcademicType <> AcademicType.Administrator AndAlso Not objCourse.UnitAccess Then
                btnCourseEdit.Enabled = False
                btnCourseDatesNew.Enabled = False
                btnCourseDatesEdit.Enabled = False

                btnCopyPreferences.Enabled = False

                btnCourseRecordState.Enabled = False
                btnCourseDatesRecordState.Enabled = False
            Else
                If Not objCourse.DefineEditCourses Then
                    btnCourseEdit.Enabled = False
                    btnCourseRecordState.Enabled = False
                    btnCourseDatesRecordState.Enabled = False
                    btnCourseDatesNew.Enabled = False

                    If Not objCourse.SetCoursePreferences Then
                        btnCopyPreferences.Enabled = False
                    Else
                        btnCopyPreferences.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.CopySectionPreferences)
                    End If
                Else
                    btnCourseEdit.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.[CampusEditCancelCourses])
                    btnCourseRecordState.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.[CampusEditCancelCourses])
                    btnCourseDatesRecordState.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.[CampusEditCancelCourses])

                    btnCourseDatesNew.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.AddCourseDate) OrElse TELLERAUser.SecurityAccess(SecurityProcess.AddRequests)
                    btnCopyPreferences.Enabled = False
                End If
            End If

            ' Removing before adding keeps a single attachment per grid when FillForm runs again
            ' after a course edit. On the first fill, attaching after SetCourseDates means the
            ' selection made during binding raises no event.
            RemoveHandler dgvCourseDates.SelectionChanged, AddressOf dgvCourseDates_SelectedIndexChanged
            RemoveHandler dgvInactiveCourseDates.SelectionChanged, AddressOf dgvCourseDates_SelectedIndexChanged
            AddHandler dgvCourseDates.SelectionChanged, AddressOf dgvCourseDates_SelectedIndexChanged
            AddHandler dgvInactiveCourseDates.SelectionChanged, AddressOf dgvCourseDates_SelectedIndexChanged

            blnLoading = False
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the course's descriptive fields into the header labels and sets the course
    ''' record-state caption.
    ''' </summary>
    Private Sub SetCourseInfo()
        Try
            lblCourseTitle.Text = objCourse.CourseTitle
            lblTerm.Text = objCourse.TermCode & " - " & objCourse.TermDescription
            lblCourse.Text = objCourse.Subject & " " & objCourse.CourseNumber & " " & objCourse.Section
            lblCRN.Text = objCourse.CRN
            lblInstructor.Text = objCourse.Instructor

            lblEstimatedEnrollment.Text = objCourse.EstimatedEnrollment
            lblActualEnrollment.Text = objCourse.ActualEnrollment

            lblCreditHours.Text = objCourse.CreditHours

            lblRecordState.Text = GetCampusRecordState(objCourse.RecordState)

            lblUnit.Text = objCourse.Unit

            ' Same state-to-caption mapping as the course-date button, with different access keys
            ' for Delete and Uncancel. Both buttons use Alt+A for Cancel.
            Select Case objCourse.RecordState
                Case CampusRecordState.Active
                    btnCourseRecordState.Text = "&Delete"
                Case CampusRecordState.Cancelled
                    btnCourseRecordState.Text = "&Uncancel"
                Case CampusRecordState.Pending, CampusRecordState.ReadyToSubmit
                    btnCourseRecordState.Text = "C&ancel"
            End Select

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub SetCourseDates()
        Try


            ' Active dates are loaded for the current scenario, while inactive dates are loaded by
            ' course ID alone.
            dgvCourseDates.DataSource = List.CampusCourseDates(objCourse.ID, intScenario)
            dgvInactiveCourseDates.DataSource = List.InactiveCampusCourseDates(objCourse.ID)

            ' When the requested date is found, the selection handler is run for it directly,
            ' since it may not be attached yet. The explicit refresh below runs only when nothing
            ' ended up selected.
            If intCourseDatesID <> 0 Then
                dgvCourseDates.SelectItem(intCourseDatesID)
                ActiveControl = dgvCourseDates

                If dgvCourseDates.RowSelected Is Nothing Then
                    'we probably changed the scenario, try to select nothing

                    SetCourseDatesItems()

                    SetHistory()

                Else
                    ' Passing dgvCourseDates as sender takes the active-grid branch, so the
                    ' record-state caption is set for the preselected row.
                    dgvCourseDates_SelectedIndexChanged(dgvCourseDates, EventArgs.Empty)
                End If
            Else
                SetCourseDatesItems()

                SetHistory()

            End If

            ' The inactive dates tab is removed when it has no rows. The Contains check skips
            ' removal when the tab is already gone from an earlier fill.
            If dgvInactiveCourseDates.Rows.Count = 0 Then
                If tabCourseDates.TabPages.Contains(tabInactiveDates) Then tabCourseDates.TabPages.Remove(tabInactiveDates)
            End If

            SetSharedSpace()
            SetCrossListings()
            SetCommonExamRooms()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the shared space procedure with the course ID and the selected scenario. When no rows
    ''' come back the tab is removed, and the grid is bound only when there are rows.
    ''' </summary>
    Private Sub SetSharedSpace()
        Try
            Dim objDataAccess As New DataAccessComponent
            Dim objParameters As SqlParameterCollection
            Dim dv As DataView

            objParameters = objDataAccess.ParameterCollection()
            objParameters.Add("@CourseID", SqlDbType.Int).Value = objCourse.ID
            objParameters.Add("@SelectedScenarioID", SqlDbType.Int).Value = intScenario
            dv = objDataAccess.Retrieve("tellera_CAM_Course_SharedSpace", "Course", objParameters)
            ' The component is disposed as soon as the view has been retrieved, before the row
            ' count is checked.
            objDataAccess.Dispose()
            objParameters = Nothing

            If dv.Count = 0 Then
                If tabCourseDates.TabPages.Contains(tabSharesSpace) Then tabCourseDates.TabPages.Remove(tabSharesSpace)
            Else
                dgvSharedSpace.DataSource = dv
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as SetSharedSpace, using the cross listings procedure and tab.
    ''' </summary>
    Private Sub SetCrossListings()
        Try
            Dim objDataAccess As New DataAccessComponent
            Dim objParameters As SqlParameterCollection
            Dim dv As DataView

            objParameters = objDataAccess.ParameterCollection()
            objParameters.Add("@CourseID", SqlDbType.Int).Value = objCourse.ID
            objParameters.Add("@SelectedScenarioID", SqlDbType.Int).Value = intScenario
            dv = objDataAccess.Retrieve("tellera_CAM_Course_CrossListings", "Course", objParameters)
            objDataAccess.Dispose()
            objParameters = Nothing

            If dv.Count = 0 Then
                If tabCourseDates.TabPages.Contains(tabCrossListings) Then tabCourseDates.TabPages.Remove(tabCrossListings)
            Else
                dgvCrossListings.DataSource = dv
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as SetSharedSpace, using the common exam rooms procedure and tab.
    ''' </summary>
    Private Sub SetCommonExamRooms()
        Try
            Dim objDataAccess As New DataAccessComponent
            Dim objParameters As SqlParameterCollection
            Dim dv As DataView

            objParameters = objDataAccess.ParameterCollection()
            objParameters.Add("@CourseID", SqlDbType.Int).Value = objCourse.ID
            objParameters.Add("@SelectedScenarioID", SqlDbType.Int).Value = intScenario
            dv = objDataAccess.Retrieve("tellera_CAM_Course_CommonExamRooms", "Course", objParameters)
            objDataAccess.Dispose()
            objParameters = Nothing

            If dv.Count = 0 Then
                If tabCourseDates.TabPages.Contains(tabCommonExamRoom) Then tabCourseDates.TabPages.Remove(tabCommonExamRoom)
            Else
                dgvCommonExamRoom.DataSource = dv
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
