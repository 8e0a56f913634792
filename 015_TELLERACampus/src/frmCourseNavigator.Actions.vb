' Handles the course navigator form's actions. It refreshes the detail, user defined field and
' history grids, toggles the record state of a course or of its dates, and copies preferences from
' one set of course dates to another. It also opens related courses in new navigator windows and
' adds, edits or removes dates and fields. Most handlers read the "ID" cell of the row highlighted
' in the active or inactive dates grid, depending on which tab is selected, then load an object by
' that ID and rebind grids. The form fields objCourse and intCopyPreferencesCourseDatesID are
' shared state, and CopyPreferences must run before PastePreferences so the source ID is set.
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Reservations
Imports TELLERA.Common.Controls

Partial Public Class frmCourseNavigator
	Inherits TELLERA.Common.BaseObjects.GenericForm

#Region " CourseDates "

	''' <summary>
	''' Loads the course dates highlighted on the selected tab and binds its same-room, preference
	''' and final exam collections to the detail grids. The scenario argument is passed only when a
	''' row is highlighted.
	''' </summary>
	Private Sub SetCourseDatesItems()
		Try

			Dim cDates As New CourseDates()

			If tabCourseDates.SelectedTab Is tabDates Then
				If dgvCourseDates.RowSelected Is Nothing Then
					cDates.Load(0)
				Else
					cDates.Load(CInt(dgvCourseDates.RowSelected.Cells("ID").Value), intScenario)
				End If
			ElseIf tabCourseDates.SelectedTab Is tabInactiveDates Then
				If dgvInactiveCourseDates.RowSelected Is Nothing Then
					cDates.Load(0)
				Else
					cDates.Load(CInt(dgvInactiveCourseDates.RowSelected.Cells("ID").Value), intScenario)
				End If
			End If

			' With no row highlighted, or with neither dates tab selected, the ID is not above
			' zero, so the detail grids keep whatever they last showed.
			If cDates.ID > 0 Then

				dgvSameRoom.DataSource = cDates.CourseDatesSameRoom
				dgvPreferences.DataSource = cDates.Preferences
				dgvFinalExamSettings.DataSource = cDates.FinalExamSettings

				' The Same Room page is shown only when it has rows. It is reinserted at index 1
				' so it keeps its place after the first page.
				If cDates.CourseDatesSameRoom.Count = 0 Then
					If tabCourseDatesItems.TabPages.Contains(tabSameRoom) Then
						tabCourseDatesItems.TabPages.Remove(tabSameRoom)
					End If
				Else
					If Not tabCourseDatesItems.TabPages.Contains(tabSameRoom) Then
						tabCourseDatesItems.TabPages.Insert(1, tabSameRoom)
					End If
				End If

				' Every successful reload switches the detail tabs to the Preferences page.
				tabCourseDatesItems.SelectedTab = tabPreferences

			End If

		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub


#End Region

#Region " UDFs "

	Private Sub SetUDFs()
		Try
			' The caption carries the bound row count, so three fields give "User Defined Fields
			' (3)".
			dgvUDFs.DataSource = LocalList.UserDefinedFields(Constants.ParentType.Course, objCourse.ID, False)
			TELLERA.Common.Controls.Functions.DisableSort(dgvUDFs)
			tabUDFs.Text = "User Defined Fields (" & dgvUDFs.Rows.Count & ")"
			' Button states depend on how many rows are selected and on the course's edit
			' permission, so they are reset after each rebind.
			SetUDFButtons()
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

#End Region

#Region " History "

	Private Sub SetHistory()
		SetHistory(False)
	End Sub

	''' <summary>
	''' The blnInitialLoad flag lets history load while blnLoading is still true. Any other call is
	''' skipped during loading.
	''' </summary>
	Private Sub SetHistory(blnInitialLoad As Boolean)
		Try
			If blnInitialLoad OrElse Not blnLoading Then
				If tabCourseDates.SelectedTab Is tabDates Then
					If dgvCourseDates.RowSelected Is Nothing Then
						dgvHistory.DataSource = LocalList.History(Constants.ParentType.CourseDates, 0, False)
					Else
						dgvHistory.DataSource = LocalList.History(Constants.ParentType.CourseDates, CInt(dgvCourseDates.RowSelected.Cells("ID").Value), False)
					End If
				ElseIf tabCourseDates.SelectedTab Is tabInactiveDates Then
					If dgvInactiveCourseDates.RowSelected Is Nothing Then
						dgvHistory.DataSource = LocalList.History(Constants.ParentType.CourseDates, 0, False)
					Else
						dgvHistory.DataSource = LocalList.History(Constants.ParentType.CourseDates, CInt(dgvInactiveCourseDates.RowSelected.Cells("ID").Value), False)
					End If
				Else
					' When neither dates tab is selected, the history of ID 0 is bound, matching
					' the no-row case.
					dgvHistory.DataSource = LocalList.History(Constants.ParentType.CourseDates, 0, False)
				End If
				' Only dgvHistory is rebound here. The course history caption just re-reads
				' dgvCourseHistory's current count.
				tabCourseHistory.Text = ("History (" & dgvCourseHistory.Rows.Count & ")")
				tabHistory.Text = ("History (" & dgvHistory.Rows.Count & ")")
			End If
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	Private Sub ViewHistory()
		ViewHistory(False)
	End Sub

	''' <summary>
	''' Chooses the course history grid or the dates history grid by the flag. Cells are read by
	''' position (0 date changed, 1 changed by, 2 field, 3 old value, 4 new value), so the grid's
	''' column order must match.
	''' </summary>
	Private Sub ViewHistory(blnCourseHistory As Boolean)
		Try
			Dim drvWork As DataGridViewRow
			If blnCourseHistory Then
				drvWork = dgvCourseHistory.RowSelected
			Else
				drvWork = dgvHistory.RowSelected
			End If
			If drvWork Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", TELLERAException)

			Cursor = System.Windows.Forms.Cursors.WaitCursor

			Dim frm As New frmHistoryView() With {
				.DateChanged = CStr(drvWork.Cells(0).Value),
				.ChangedBy = CStr(drvWork.Cells(1).Value),
				.Field = CStr(drvWork.Cells(2).Value),
				.OldValue = CStr(drvWork.Cells(3).Value),
				.NewValue = CStr(drvWork.Cells(4).Value)
			}
			' The viewer is modal, so disposal happens only after the user closes it.
			frm.ShowDialog(MdiParent)
			frm.Dispose()
			Cursor = System.Windows.Forms.Cursors.Default

		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub


#End Region

#Region " Record State "

	''' <summary>
	''' Toggles the course between cancelled and uncancelled. A course in the Delete state skips the
	''' confirmation and is deleted instead.
	''' </summary>
	Private Sub ChangeCourseRecordState()
		Try

			Dim msg As String = String.Empty
			Select Case objCourse.RecordState
				Case Constants.CampusRecordState.CampusApprovedCancelled
					msg = "Is it OK to Uncancel this Course?"
				Case Constants.CampusRecordState.Build, Constants.CampusRecordState.CampusApprovedNotLoaded, Constants.CampusRecordState.Active
					msg = "Is it OK to Cancel this Course?"
			End Select

			If objCourse.RecordState = Constants.CampusRecordState.Delete OrElse MessageBox.Show(msg, "Course State", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then

				' The ID is captured first because the object is saved and reloaded, or deleted,
				' by this ID.
				Dim intCourseID As Integer = objCourse.ID

				Select Case objCourse.RecordState
					Case Constants.CampusRecordState.Delete
						' If the delete reports failure, the form stays open on the course.
						If Not objCourse.Delete(intCourseID) Then Exit Sub
						Close()

					Case Constants.CampusRecordState.CampusApprovedCancelled
						' Uncancelling returns the course to CampusApprovedNotLoaded rather than
						' to the state it had before cancelling.
						objCourse.RecordState = Constants.CampusRecordState.CampusApprovedNotLoaded
						objCourse.Save()
						' Reloading after saving makes FillForm show the stored values.
						objCourse.Load(intCourseID)
						FillForm()
					Case Constants.CampusRecordState.Build, Constants.CampusRecordState.CampusApprovedNotLoaded, Constants.CampusRecordState.Active
						objCourse.RecordState = Constants.CampusRecordState.CampusApprovedCancelled
						objCourse.Save()
						objCourse.Load(intCourseID)
						FillForm()

				End Select

			End If

		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

#End Region

#Region " CourseDates "

	''' <summary>
	''' Works only on the active dates grid. The prompt text comes from the loaded object's state,
	''' but the action is chosen from the grid row's RecordState cell. Active is not among the
	''' states handled here.
	''' </summary>
	Private Sub ChangeCourseDatesRecordState()
		Try
			If dgvCourseDates.RowSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
			Dim cDates As New CourseDates
			intCourseDatesID = CInt(dgvCourseDates.RowSelected.Cells("ID").Value)
			cDates.Load(intCourseDatesID)
			Dim intCourseID As Integer = cDates.CourseID

			Dim msg As String = String.Empty
			Select Case cDates.RecordState
				Case Constants.CampusRecordState.CampusApprovedCancelled
					msg = "Is it OK to Uncancel these Course Dates?"
				Case Constants.CampusRecordState.Build, Constants.CampusRecordState.CampusApprovedNotLoaded
					msg = "Is it OK to Cancel these Course Dates?"
			End Select

			' A row whose RecordState cell is Delete is deleted without any prompt.
			If CInt(dgvCourseDates.RowSelected.Cells("RecordState").Value) = Constants.CampusRecordState.Delete OrElse MessageBox.Show(msg, "Course Dates State", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then

				Select Case CType(CInt(dgvCourseDates.RowSelected.Cells("RecordState").Value), Constants.CampusRecordState)
					Case Constants.CampusRecordState.Delete
						cDates.Delete(intCourseDatesID)

					Case Constants.CampusRecordState.CampusApprovedCancelled
						cDates.RecordState = Constants.CampusRecordState.CampusApprovedNotLoaded
						cDates.Save()

					Case Constants.CampusRecordState.Build, Constants.CampusRecordState.CampusApprovedNotLoaded
						cDates.RecordState = Constants.CampusRecordState.CampusApprovedCancelled
						cDates.Save()

				End Select

				' The course is reloaded by the course ID taken from the dates, so both the course
				' header and the dates grid are refreshed.
				RefreshCourse(intCourseID)
			End If

		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

#End Region

#Region " Preferences "

	''' <summary>
	''' Only records the source dates ID. Nothing is copied until PastePreferences runs. The
	''' non-empty check uses the preferences grid, which SetCourseDatesItems bound for the
	''' highlighted dates.
	''' </summary>
	Private Sub CopyPreferences()
		Try

			If tabCourseDates.SelectedTab Is tabDates Then
				If dgvCourseDates.RowSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
				If dgvPreferences.Rows.Count = 0 Then Throw New Exception("No Preferences listed to Copy.", TELLERAException)
				intCopyPreferencesCourseDatesID = CInt(dgvCourseDates.RowSelected.Cells("ID").Value)
			ElseIf tabCourseDates.SelectedTab Is tabInactiveDates Then
				If dgvInactiveCourseDates.RowSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
				If dgvPreferences.Rows.Count = 0 Then Throw New Exception("No Preferences listed to Copy.", TELLERAException)
				intCopyPreferencesCourseDatesID = CInt(dgvInactiveCourseDates.RowSelected.Cells("ID").Value)
			End If

			' Pasting is enabled only once a source ID has been stored.
			btnPastePreferences.Enabled = True

		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	''' <summary>
	''' Copies the stored source preferences onto the highlighted active dates through the
	''' tellera_CAM_CopyPreferences stored procedure. Inactive dates and pasting onto the source
	''' itself are both refused.
	''' </summary>
	Private Sub PastePreferences()
		Try
			If tabCourseDates.SelectedTab Is tabInactiveDates Then Throw New Exception("Cannot set Preferences on Course Dates that are Inactive.", TELLERAException)
			If tabCourseDates.SelectedTab Is tabDates Then
				If dgvCourseDates.RowSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
				Dim intPasteCourseDatesID As Integer = CInt(dgvCourseDates.RowSelected.Cells("ID").Value)

				If intCopyPreferencesCourseDatesID = intPasteCourseDatesID Then Throw New Exception("Cannot Paste. Preferences were copied from the selected Course Dates.", TELLERAException)
				If MessageBox.Show("Any Preferences that exist for the selected Course Dates will be overwritten. Is it OK to continue?", "Set Preferences", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub

				Dim dac As New Common.DataAccessComponent()
				Dim cmd As SqlClient.SqlParameterCollection = dac.ParameterCollection()

				' For example, copying from dates 12 and pasting onto dates 15 sends
				' @CopyCourseDatesID = 12 and @PasteCourseDatesID = 15.
				cmd.Add("@CopyCourseDatesID", SqlDbType.Int).Value = intCopyPreferencesCourseDatesID
				cmd.Add("@PasteCourseDatesID", SqlDbType.Int).Value = intPasteCourseDatesID

				dac.Execute("tellera_CAM_CopyPreferences", cmd)
				dac.Dispose()
				cmd = Nothing

				' Rebinds the dates grid so the changed preferences can be shown, then highlights
				' the target row again.
				SetCourseDates()

				dgvCourseDates.SelectItem(intPasteCourseDatesID)
			End If


		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

#End Region

#Region " Links "

	''' <summary>
	''' Opens the highlighted shared-space course in a new navigator window under the same MDI
	''' parent. The course already shown here is refused.
	''' </summary>
	Private Sub OpenSharedSpace()
		Try
			If dgvSharedSpace.RowSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
			If dgvSharedSpace.RowSelected.Cells("ID").Value = objCourse.ID Then Throw New Exception("Course is already open.", TELLERAException)
			Dim frm As New frmCourseNavigator(CInt(dgvSharedSpace.RowSelected.Cells("ID").Value)) With {.MdiParent = MdiParent}
			frm.Show()
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	''' <summary>
	''' Works the same way as OpenSharedSpace, using the cross-listing grid.
	''' </summary>
	Private Sub OpenCrossListing()
		Try
			If dgvCrossListings.RowSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
			If dgvCrossListings.RowSelected.Cells("ID").Value = objCourse.ID Then Throw New Exception("Course is already open.", TELLERAException)
			Dim frm As New frmCourseNavigator(CInt(dgvCrossListings.RowSelected.Cells("ID").Value)) With {.MdiParent = MdiParent}
			frm.Show()
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	''' <summary>
	''' Works the same way as OpenSharedSpace, using the common exam room grid.
	''' </summary>
	Private Sub OpenCommonExamRoom()
		Try
			If dgvCommonExamRoom.RowSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
			If dgvCommonExamRoom.RowSelected.Cells("ID").Value = objCourse.ID Then Throw New Exception("Course is already open.", TELLERAException)
			Dim frm As New frmCourseNavigator(CInt(dgvCommonExamRoom.RowSelected.Cells("ID").Value)) With {.MdiParent = MdiParent}
			frm.Show()
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

#End Region

#Region " Add / Remove "

	Private Sub CreateCourseDates()
		Try
			' Returns without a message when the New button is disabled, so this path follows the
			' same permission as the button.
			If Not btnCourseDatesNew.Enabled Then Exit Sub
			' Prefills new dates from the course: its IDs, its permissions and the term start and
			' end dates.
			Dim cDates As New CourseDates
			cDates.CourseID = objCourse.ID
			cDates.DomainTermID = objCourse.DomainTermID
			cDates.DomainID = objCourse.DomainID
			cDates.DefineEditCourses = objCourse.DefineEditCourses
			cDates.SetCoursePreferences = objCourse.SetCoursePreferences
			' Replaces the DefineEditCourses value copied from the course two lines above, so the
			' edit form always opens editable.
			cDates.DefineEditCourses = True

			cDates.StartDate = objCourse.TermStartDate
			cDates.EndDate = objCourse.TermEndDate

			' Unassigned rooms are marked by -1 IDs and the "(unassigned)" label, both for the
			' current room and the original room.
			cDates.RoomID = -1

			cDates.OriginalBuildingID = -1
			cDates.OriginalRoomID = -1
			cDates.OriginalRoom = "(unassigned)"

			cDates.Room = "(unassigned)"

			Dim frm As New frmCourseDatesEdit(cDates)
			If frm.ShowDialog(MdiParent) = Windows.Forms.DialogResult.OK Then
				SetCourseDates()
				' Highlights the new row by cDates.ID, read from the same object that was handed
				' to the edit form.
				dgvCourseDates.SelectItem(cDates.ID)
			End If
			frm.Dispose()
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	Private Sub AddNewUserDefinedField()
		Try
			Cursor = System.Windows.Forms.Cursors.WaitCursor
			' The new field is bound to this course by parent type and ID before the edit form
			' opens.
			Dim udf As New UserDefinedField(Constants.ParentType.Course, objCourse.ID)
			Dim frm As New frmUserDefinedFieldEdit(udf)

			If frm.ShowDialog(MdiParent) = Windows.Forms.DialogResult.OK Then
				' The course is reloaded before the field grid is rebound.
				RefreshCourse(objCourse.ID)
				SetUDFs()
			End If

			frm.Dispose()

			Cursor = System.Windows.Forms.Cursors.Default
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	''' <summary>
	''' Loads the highlighted field by its ID and edits it. On OK, the course and the field grid are
	''' refreshed.
	''' </summary>
	Private Sub EditUserDefinedField()
		Try
			Dim drvWork As DataGridViewRow = dgvUDFs.RowSelected
			If drvWork Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
			Dim udf As New UserDefinedField()
			udf.Load(CInt(drvWork.Cells("ID").Value))

			Dim frm As New frmUserDefinedFieldEdit(udf)

			If frm.ShowDialog(MdiParent) = Windows.Forms.DialogResult.OK Then
				RefreshCourse(objCourse.ID)
				SetUDFs()
			End If

			frm.Dispose()
			udf = Nothing

		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	''' <summary>
	''' Deletes every selected field row through one reused UserDefinedField instance. The prompt's
	''' default button is No.
	''' </summary>
	Private Sub DeleteUserDefinedFields()
		Try

			If dgvUDFs.SelectedRows.Count = 0 Then Throw New Exception("Select (highlight) an item from the list.", TELLERAException)

			If MessageBox.Show("Is it OK to delete the selected User Defined Field(s)?", "Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
				Dim udf As New UserDefinedField
				For Each drv As DataGridViewRow In dgvUDFs.SelectedRows
					udf.Delete(CInt(drv.Cells("ID").Value), True)
				Next

				RefreshCourse(objCourse.ID)
				SetUDFs()
			End If

		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

#End Region

#Region " Set Buttons "

	''' <summary>
	''' New and Edit are disabled when more than one field row is selected. Delete depends only on
	''' the course's DefineEditCourses flag.
	''' </summary>
	Private Sub SetUDFButtons()
		Try
			If dgvUDFs.SelectedRows.Count > 1 Then
				btnUDFNew.Enabled = False
				btnUDFEdit.Enabled = False
			Else
				btnUDFNew.Enabled = objCourse.DefineEditCourses
				btnUDFEdit.Enabled = objCourse.DefineEditCourses
			End If
			btnUDFDelete.Enabled = objCourse.DefineEditCourses

		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

#End Region

	Private Sub SetPreferencePanel()
		Try
			' The detail panel collapses unless one of the two dates tabs is selected.
			If Not (tabCourseDates.SelectedTab Is tabDates Or tabCourseDates.SelectedTab Is tabInactiveDates) Then
				splCourseDetails.Panel2Collapsed = True
				splCourseDetails.Invalidate(True)
			Else
				splCourseDetails.Panel2Collapsed = False
			End If

		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	''' <summary>
	''' Replaces objCourse with a newly loaded instance, then refreshes the course info and dates
	''' grid from it. Other handlers then read the new object.
	''' </summary>
	Private Sub RefreshCourse(ByVal intCourseID As Integer)
		Try

			objCourse = New Course
			objCourse.Load(intCourseID)
			SetCourseInfo()
			SetCourseDates()

		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

End Class
