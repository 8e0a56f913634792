' Drives a scenario screen for reviewing and resolving room assignments on course dates.
' FillCourseDates loads the scenario report into the DevExpress grid gvData and rebuilds its
' columns. The selection handler then enables the action buttons that fit the selected rows and
' the user's security access. Assign, unassign, search, swap, lock-in and import each call stored
' procedures through a DataAccessComponent and then call FillCourseDates again. The
' blnSaveGridView flag tracks column moves and resizes, so the grid layout is saved before the
' columns are rebuilt and again when the form closes.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Controls
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.Globals

Public Class frmScenarioResolve
#Region "Private Variables"
	''' <summary>
	''' Domain used to scope the unit and subject lists and the room picker.
	''' </summary>
	Private intDomainID As Integer
	''' <summary>
	''' Scenario whose assignments are shown and changed; every stored procedure call on this form
	''' passes it.
	''' </summary>
	Private intScenarioID As Integer
	''' <summary>
	''' Scenario description, passed on unchanged to the course navigator.
	''' </summary>
	Private strScenario As String
	''' <summary>
	''' Switches the form into preassign mode; FillForm reads it only on Load, so it must be set
	''' before the form is shown.
	''' </summary>
	Private blnPreassigned As Boolean
	''' <summary>
	''' Sort expression for the report view, starting at "Rank" and carried over from the bound
	''' DataView on each reload so a user's sort survives a refresh.
	''' </summary>
	Private strSort As String = "Rank"
	''' <summary>
	''' Set when the user moves or resizes a grid column; when true, the layout is saved before the
	''' next rebuild or on close.
	''' </summary>
	Private blnSaveGridView As Boolean
#End Region

#Region "Constructors"
	''' <summary>
	''' Opens the form in normal, non-preassign mode.
	''' </summary>
	Public Sub New(ByVal intDomain As Integer, ByVal intScenario As Integer, ByVal strScenarioDescription As String)
		Me.New(intDomain, intScenario, strScenarioDescription, False)
	End Sub

	''' <summary>
	''' Takes domain, scenario and description plus the preassign mode; no data is loaded until the
	''' Load event.
	''' </summary>
	Public Sub New(ByVal intDomain As Integer, ByVal intScenario As Integer, ByVal strScenarioDescription As String, ByVal blnPreassign As Boolean)
		' This call is required by the Windows Form Designer.
		InitializeComponent()

		' Add any initialization after the InitializeComponent() call.
		intDomainID = intDomain
		intScenarioID = intScenario
		strScenario = strScenarioDescription
		blnPreassigned = blnPreassign
	End Sub
#End Region

#Region "Properties"
	''' <summary>
	''' Converts an integer to the preassign flag: 0 gives False, and any other value, such as 5 or
	''' -1, gives True.
	''' </summary>
	Public WriteOnly Property Preassigned() As Integer
		Set(ByVal Value As Integer)
			blnPreassigned = (Value <> 0)
		End Set
	End Property
#End Region

#Region "Event Handlers"
	Private Sub frmScenarioResolve_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		FillForm()
	End Sub

	''' <summary>
	''' Attached by AddHandler at the end of FillForm, not with a Handles clause, so setting Checked
	''' during FillForm does not trigger an early reload.
	''' </summary>
	Private Sub chkExceptionsOnly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
		FillCourseDates()
	End Sub

	Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
		Me.Close()
	End Sub

	Private Sub btnAssign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAssign.Click
		AssignRoom()
	End Sub

	''' <summary>
	''' Double-clicking the grid opens the course navigator just as the Open button does.
	''' </summary>
	Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click, dgvCourseDates.DoubleClick
		OpenCourseDates()
	End Sub

	Private Sub btnUnassign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnassign.Click
		UnassignRoom()
	End Sub

	''' <summary>
	''' Sets button states from the current selection in stages: a group row disables everything,
	''' several rows allow only bulk actions, one row allows search and open, and published rows
	''' turn off the editing buttons at the end.
	''' </summary>
	Private Sub gvData_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gvData.SelectionChanged
		Try
			Dim intRows() As Integer = gvData.GetSelectedRows()

			' Any group row in the selection disables every action and leaves the handler, because
			' group rows carry no course data.
			For Each intRowHandle As Integer In intRows
				If gvData.IsGroupRow(intRowHandle) Then
					btnAssign.Enabled = False
					btnUnassign.Enabled = False
					btnLockIn.Enabled = False
					btnSearch.Enabled = False
					btnSwap.Enabled = False
					btnOpen.Enabled = False

					Exit Sub
				End If
			Next

			btnAssign.Enabled = True
			btnUnassign.Enabled = True
			' Lock-in stays off unless the user holds the lock-in security process, even when rows
			' are selected.
			btnLockIn.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.CAM_LockInRoomAssignments)

			' With several rows, search and open act on a single row, so they are disabled and the
			' conflicts panel is hidden.
			If gvData.SelectedRowsCount > 1 Then
				btnSearch.Enabled = False
				btnOpen.Enabled = False
				splCourseDates.Panel2Collapsed = True

				' Swap is offered only for exactly two rows, and each row's CourseDates record is
				' loaded to compare the two schedules.
				If gvData.SelectedRowsCount = 2 Then
					Dim oSelected As Object = gvData.GetSelectedRows()
					Dim oFirstBaseRow As Object = oSelected(0)
					Dim oSecondBaseRow As Object = oSelected(1)

					Dim oFirstDates As New CourseDates
					Dim oSecondDates As New CourseDates

					oFirstDates.Load(CInt(gvData.GetRowCellDisplayText(CInt(oFirstBaseRow), "ID")))
					oSecondDates.Load(CInt(gvData.GetRowCellDisplayText(CInt(oSecondBaseRow), "ID")))

					' Swap stays disabled if the dates, times or any weekday flag differ, if both
					' rows show the same room text (empty counts as equal), or if either record is
					' a perfect cross-listing. Only two identically scheduled rows in different
					' rooms can be swapped.
					If oFirstDates.StartDate.CompareTo(oSecondDates.StartDate) <> 0 OrElse
						oFirstDates.EndDate.CompareTo(oSecondDates.EndDate) <> 0 OrElse
						oFirstDates.StartTime.CompareTo(oSecondDates.StartTime) <> 0 OrElse
						oFirstDates.EndTime.CompareTo(oSecondDates.EndTime) <> 0 OrElse
						oFirstDates.Sunday <> oSecondDates.Sunday OrElse
						oFirstDates.Monday <> oSecondDates.Monday OrElse
						oFirstDates.Tuesday <> oSecondDates.Tuesday OrElse
						oFirstDates.Wednesday <> oSecondDates.Wednesday OrElse
						oFirstDates.Thursday <> oSecondDates.Thursday OrElse
						oFirstDates.Friday <> oSecondDates.Friday OrElse
						oFirstDates.Saturday <> oSecondDates.Saturday OrElse
						Nz(gvData.GetRowCellDisplayText(CInt(oFirstBaseRow), "Room"), String.Empty) = Nz(gvData.GetRowCellDisplayText(CInt(oSecondBaseRow), "Room"), String.Empty) OrElse
						oFirstDates.PerfectCrossListing OrElse oSecondDates.PerfectCrossListing Then
						btnSwap.Enabled = False
					Else
						btnSwap.Enabled = True
					End If
				Else
					btnSwap.Enabled = False
				End If
			Else
				' Open needs the courses security process; search needs only a single non-group
				' selection.
				btnSearch.Enabled = True
				btnOpen.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.CAM_Courses)
				btnSwap.Enabled = False

				' The conflicts panel is filled only when the row's Exception column holds this
				' exact message; any other text collapses the panel.
				If gvData.SelectedRowsCount > 0 AndAlso Nz(gvData.GetRowCellDisplayText(gvData.GetSelectedRows()(0), "Exception"), String.Empty) = "Conflicts with another Course." Then
					SetConflicts()
				Else
					splCourseDates.Panel2Collapsed = True
				End If
			End If

			' Runs after all the checks above, so a row with PublishInSISRoom true overrides them
			' and turns off every editing button. Open is left alone, so the row can still be
			' viewed.
			For Each intRowHandle As Integer In gvData.GetSelectedRows()
				If CBool(gvData.GetRowCellDisplayText(intRowHandle, "PublishInSISRoom")) Then
					btnAssign.Enabled = False
					btnUnassign.Enabled = False
					btnLockIn.Enabled = False
					btnSearch.Enabled = False
					btnSwap.Enabled = False
					Exit For
				End If
			Next
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
		SearchRoom()
	End Sub

	Private Sub cboSubject_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSubject.SelectionChangeCommitted, cboSubject.SelectedValueValidated
		FillCourseDates()
	End Sub

	Private Sub cboUnit_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboUnit.SelectionChangeCommitted, cboUnit.SelectedValueValidated
		SetUnitSubjects()
		FillCourseDates()
	End Sub

	Private Sub btnSwap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSwap.Click
		SwapCourses()
	End Sub

	Private Sub btnLockIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLockIn.Click
		LockRoomAssignment()
	End Sub

	Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
		Try
			' Prints the grid as currently filtered, sorted and grouped.
			PrintList("Scenario Results", gvData)
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
		ImportRoomAssignments()
	End Sub

#End Region

#Region "Methods"
	''' <summary>
	''' Labels the form from the configured room, unit and subject titles, loads the filter lists
	''' and runs the first report load. The checkbox handler is attached only at the end.
	''' </summary>
	Private Sub FillForm()
		Try
			Text = "Resolve " & TELLERASettings.RoomTitleSingular & " Assignments"
			lblUnit.Text = TELLERASettings.AcademicUnitTitleSingular & ":"
			lblSubject.Text = TELLERASettings.SubjectTitleSingular & ":"

			cboUnit.DataSource = List.CampusUnits(intDomainID, False, True)
			cboSubject.DataSource = List.CampusSubjects(intDomainID, False, True)

			' Preassign mode relabels the checkbox as "Unassigned Only" and unchecks it, so every
			' row is listed at first.
			If blnPreassigned Then
				Text = "Preassign " & TELLERASettings.RoomTitlePlural
				chkExceptionsOnly.Text = "Unassigned Only:"
				chkExceptionsOnly.Checked = False
			End If

			' Users without all-units access, other than academic affairs users, are locked to
			' their own unit, and the subject list is narrowed to match.
			If Not TELLERAUser.SecurityAccess(SecurityProcess.CAM_AllUnits) _
				AndAlso TELLERAUser.AcademicType <> AcademicType.AcademicAffairs Then
				cboUnit.SelectedValue = TELLERAUser.AcademicUnitID
				cboUnit.Enabled = False
				SetUnitSubjects()
			End If

			FillCourseDates()
			' Runs after FillCourseDates because SetConflicts reads the Sort of the DataView that
			' FillCourseDates binds.
			SetConflicts()

			btnLockIn.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.CAM_LockInRoomAssignments)
			btnImport.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.CAM_AllUnits) AndAlso TELLERAUser.SecurityAccess(SecurityProcess.CAM_LockInRoomAssignments)

			AddHandler chkExceptionsOnly.CheckedChanged, AddressOf chkExceptionsOnly_CheckedChanged
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	''' <summary>
	''' Reloads subjects for the chosen unit. No unit is sent as -1, and the subject is reset to -1
	''' so no subject from the previous unit stays selected.
	''' </summary>
	Private Sub SetUnitSubjects()
		Try
			If cboUnit.CheckValueSelected = Constants.EMSIDNothing Then
				cboUnit.SelectedValue = -1
			End If
			cboSubject.DataSource = List.CampusSubjects(intDomainID, CInt(cboUnit.SelectedValue), False, True)
			cboSubject.SelectedValue = -1
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	''' <summary>
	''' Rebuilds the grid from tellera_CAM_OptimizeReport using the scenario, the checkbox and the
	''' unit and subject filters. Sort and grouping are kept, and any pending layout changes are
	''' saved before the columns are regenerated.
	''' </summary>
	Private Sub FillCourseDates()
		Try
			Dim intLoop As Integer
			Dim intColumn As Integer

			If Not dgvCourseDates.DataSource Is Nothing Then strSort = CType(dgvCourseDates.DataSource, DataView).Sort
			' An unset combo is forced to -1 so the integer parameters below always get a value.
			If cboUnit.CheckValueSelected = Constants.EMSIDNothing Then cboUnit.SelectedValue = -1
			If cboSubject.CheckValueSelected = Constants.EMSIDNothing Then cboSubject.SelectedValue = -1

			Dim dacDates As New DataAccessComponent
			Dim pcParameters As SqlClient.SqlParameterCollection = dacDates.ParameterCollection

			pcParameters.Add("@ScenarioID", SqlDbType.Int).Value = intScenarioID
			pcParameters.Add("@ExceptionsOnly", SqlDbType.Bit).Value = chkExceptionsOnly.Checked
			pcParameters.Add("@UnitID", SqlDbType.Int).Value = cboUnit.SelectedValue
			pcParameters.Add("@SubjectID", SqlDbType.Int).Value = cboSubject.SelectedValue

			Dim dvDates As DataView = dacDates.Retrieve("tellera_CAM_OptimizeReport", strSort, pcParameters)


			' Grouped columns are recorded by ColumnHandle before the columns are cleared.
			' Regrouping below assumes the regenerated columns come back at the same handles.
			Dim lstGroupedColumns As New List(Of Integer)
			If gvData.GroupedColumns.Count > 0 Then
				For intLoop = 0 To gvData.GroupedColumns.Count - 1
					lstGroupedColumns.Add(gvData.GroupedColumns(intLoop).ColumnHandle)
				Next
			End If

			' The layout handlers are detached while columns are rebuilt, so the regeneration is
			' not recorded as a user change and does not set blnSaveGridView.
			RemoveHandler gvData.ColumnPositionChanged, AddressOf gvData_ColumnPositionChanged
			RemoveHandler gvData.ColumnWidthChanged, AddressOf gvData_ColumnPositionChanged

			' Pending user layout changes are saved before Columns.Clear discards them; SetGrid
			' below then reapplies the saved layout.
			If blnSaveGridView Then TELLERAGridSettings.Save(Me, gvData, String.Empty, 0, CategoryType.None)
			blnSaveGridView = False

			gvData.Columns.Clear()
			gvData.GroupSummary.Clear()

			' Setting the data source to Nothing first makes the grid regenerate its columns from
			' the new view.
			dgvCourseDates.DataSource = Nothing
			dgvCourseDates.DataSource = dvDates

			' Adds a count footer on the first column, for example "42 Records".
			gvData.Columns(0).SummaryItem.SetSummary(DevExpress.Data.SummaryItemType.Count, "{0} Records")

			gvData.Columns.ColumnByFieldName("Notes").MinWidth = 175
			gvData.Columns.ColumnByFieldName("Exception").MinWidth = 150

			BaseObjects.Functions.SetGridView(gvData, GetGridSettings)
			TELLERAGridSettings.SetGrid(Me, gvData, String.Empty, 0, CategoryType.None)

			For Each intColumn In lstGroupedColumns
				' Restores each recorded group, and groups are expanded so no rows are hidden
				' after a refresh.
				gvData.Columns(intColumn).Group()
			Next
			If lstGroupedColumns.Count > 0 Then
				gvData.ExpandAllGroups()
			End If

			AddHandler gvData.ColumnPositionChanged, AddressOf gvData_ColumnPositionChanged
			AddHandler gvData.ColumnWidthChanged, AddressOf gvData_ColumnPositionChanged

			gvData.Invalidate()
			' Selection is cleared and the conflicts panel collapsed, because row handles from
			' before the reload no longer point at the same data.
			gvData.ClearSelection()

			splCourseDates.Panel2Collapsed = True
			dacDates.Dispose()
			dacDates = Nothing
			pcParameters = Nothing
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	''' <summary>
	''' Lets the user pick a room and applies it to every selected row through
	''' tellera_CAM_ResolveRoom. Rows the procedure rejects are gathered into a single conflict
	''' message, raised after the grid has been refreshed.
	''' </summary>
	Private Sub AssignRoom()
		Try
			Dim intDatesID As Integer
			If gvData.SelectedRowsCount = 0 Then Throw New Exception("Select (highlight) an item from the list.", TELLERAException)

			Dim frmPicker As New frmAcademicRoomPicker(intDomainID)

			' Enrollment hints go to the picker only for a single row. When AccumulatedEnrollment
			' exists and AccumulatedCapacity has a value, that capacity fills both picker
			' properties; otherwise EstimatedEnrollment is used.
			If gvData.SelectedRowsCount = 1 Then
				' intDatesID holds the grid row handle, not a course dates ID.
				intDatesID = gvData.GetSelectedRows()(0)

				If Not gvData.Columns.ColumnByFieldName("AccumulatedEnrollment") Is Nothing Then
					If Not String.IsNullOrEmpty(gvData.GetRowCellDisplayText(intDatesID, "AccumulatedCapacity")) Then
						frmPicker.EstimatedEnrollment = CType(gvData.GetRowCellDisplayText(intDatesID, "AccumulatedCapacity"), Integer)
						frmPicker.AccumulatedEnrollment = CType(gvData.GetRowCellDisplayText(intDatesID, "AccumulatedCapacity"), Integer)
					Else
						frmPicker.EstimatedEnrollment = CType(gvData.GetRowCellDisplayText(intDatesID, "EstimatedEnrollment"), Integer)
					End If
				Else
					frmPicker.EstimatedEnrollment = CType(gvData.GetRowCellDisplayText(intDatesID, "EstimatedEnrollment"), Integer)
				End If
			End If

			frmPicker.ScenarioID = intScenarioID

			If frmPicker.ShowDialog(MdiParent) = Windows.Forms.DialogResult.OK Then
				Dim intRowHandle As Integer
				Dim blnConflict As Boolean
				Dim blnSuccess As Boolean
				Dim rdr As System.Data.DataTableReader

				Dim dacDates As New Common.DataAccessComponent
				Dim pcParameters As SqlClient.SqlParameterCollection = dacDates.ParameterCollection

				For Each intRowHandle In gvData.GetSelectedRows()
					' The shared parameter collection is cleared each pass so parameters from the
					' previous row are not sent again.
					pcParameters.Clear()
					pcParameters.Add("@ScenarioID", SqlDbType.Int).Value = intScenarioID
					pcParameters.Add("@RoomID", SqlDbType.Int).Value = frmPicker.RoomID

					' A cross-listed row sends its parent's ID. For example, a row with ID 42 and
					' CrossListDatesParentID 17 resolves course dates 17, while a row whose parent
					' is 0 sends its own ID.
					If CDbl(gvData.GetRowCellDisplayText(intRowHandle, "CrossListDatesParentID")) = 0 Then
						pcParameters.Add("@CourseDatesID", SqlDbType.Int).Value = gvData.GetRowCellDisplayText(intRowHandle, "ID")
					Else
						pcParameters.Add("@CourseDatesID", SqlDbType.Int).Value = gvData.GetRowCellDisplayText(intRowHandle, "CrossListDatesParentID")
					End If

					rdr = dacDates.ExecuteReader("tellera_CAM_ResolveRoom", pcParameters)

					' The procedure's first row reports Success; a false value marks a conflict
					' for the whole batch without stopping the loop.
					If rdr.Read Then blnSuccess = CBool(rdr("Success"))
					rdr.Close()

					If Not blnSuccess Then blnConflict = True
				Next

				dacDates.Dispose()

				' Refreshes before the conflict exception is thrown, so rows that did succeed
				' already show their new rooms.
				FillCourseDates()

				If blnConflict Then
					frmPicker.Dispose()
					frmPicker = Nothing
					Throw New Exception(TELLERASettings.RoomTitleSingular & " could not be Assigned to one or more selected Course Dates due to a conflict.", TELLERAException)
				End If
			End If

			frmPicker.Dispose()
			frmPicker = Nothing
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	''' <summary>
	''' Opens the course navigator, non-modally under the same MDI parent, for the first selected
	''' row's course and course dates.
	''' </summary>
	Private Sub OpenCourseDates()
		Try
			If gvData.SelectedRowsCount = 0 Then Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
			If gvData.IsGroupRow(gvData.GetSelectedRows()(0)) Then Exit Sub

			Dim intRowHandle As Integer = gvData.GetSelectedRows()(0)

			Dim frmNavigator As New frmCourseNavigator(CInt(gvData.GetRowCellDisplayText(intRowHandle, "CourseID")), CInt(gvData.GetRowCellDisplayText(intRowHandle, "ID")), intScenarioID, strScenario)
			frmNavigator.MdiParent = MdiParent
			frmNavigator.Show()

		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	''' <summary>
	''' Clears the room on each selected row by calling tellera_CAM_ResolveRoom with RoomID 0, after
	''' the user confirms. The default button is No.
	''' </summary>
	Private Sub UnassignRoom()
		Try
			Dim intRowHandle As Integer
			Dim dacDates As DataAccessComponent
			Dim pcParameters As SqlClient.SqlParameterCollection

			If gvData.SelectedRowsCount = 0 Then Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
			If MessageBox.Show("Is it OK to Unassign the " & TELLERASettings.RoomTitleSingular & " on the selected Course Dates?", "Unassign " & TELLERASettings.RoomTitleSingular, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Exit Sub

			dacDates = New DataAccessComponent
			pcParameters = dacDates.ParameterCollection

			For Each intRowHandle In gvData.GetSelectedRows()
				pcParameters.Clear()
				pcParameters.Add("@ScenarioID", SqlDbType.Int).Value = intScenarioID
				pcParameters.Add("@RoomID", SqlDbType.Int).Value = 0

				If CDbl(gvData.GetRowCellDisplayText(intRowHandle, "CrossListDatesParentID")) = 0 Then
					pcParameters.Add("@CourseDatesID", SqlDbType.Int).Value = gvData.GetRowCellDisplayText(intRowHandle, "ID")
				Else
					pcParameters.Add("@CourseDatesID", SqlDbType.Int).Value = gvData.GetRowCellDisplayText(intRowHandle, "CrossListDatesParentID")
				End If

				' Execute returns no result here, so an unassignment is not checked for success.
				dacDates.Execute("tellera_CAM_ResolveRoom", pcParameters)
			Next

			dacDates.Dispose()
			dacDates = Nothing
			pcParameters = Nothing

			FillCourseDates()
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	''' <summary>
	''' Runs a room search for the first selected row using its full CourseDates record for the
	''' scenario, then assigns the chosen room through the same cross-list ID rule as AssignRoom.
	''' </summary>
	Private Sub SearchRoom()
		Try
			Dim intDatesID As Integer
			If gvData.SelectedRowsCount = 0 Then Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
			intDatesID = gvData.GetSelectedRows()(0)

			Dim oDates As New CourseDates
			oDates.Load(CInt(gvData.GetRowCellDisplayText(intDatesID, "ID")), intScenarioID)

			Dim frmSearch As New frmScenarioResolveSearch(intScenarioID, intDomainID, oDates)
			If frmSearch.ShowDialog(MdiParent) = Windows.Forms.DialogResult.OK Then
				Dim blnSuccess As Boolean

				Dim dacDates As New DataAccessComponent
				Dim pcParameters As SqlClient.SqlParameterCollection = dacDates.ParameterCollection

				pcParameters.Add("@ScenarioID", SqlDbType.Int).Value = intScenarioID
				pcParameters.Add("@RoomID", SqlDbType.Int).Value = frmSearch.RoomID

				If CDbl(gvData.GetRowCellDisplayText(intDatesID, "CrossListDatesParentID")) = 0 Then
					pcParameters.Add("@CourseDatesID", SqlDbType.Int).Value = gvData.GetRowCellDisplayText(intDatesID, "ID")
				Else
					pcParameters.Add("@CourseDatesID", SqlDbType.Int).Value = gvData.GetRowCellDisplayText(intDatesID, "CrossListDatesParentID")
				End If

				Dim rdr As System.Data.DataTableReader = dacDates.ExecuteReader("tellera_CAM_ResolveRoom", pcParameters)
				If rdr.Read Then blnSuccess = CBool(rdr("Success"))
				rdr.Close()
				dacDates.Dispose()

				' On failure the exception is raised before any refresh, so the grid keeps showing
				' the data from before the attempt.
				If Not blnSuccess Then
					frmSearch.Dispose()
					frmSearch = Nothing
					Throw New Exception(TELLERASettings.RoomTitleSingular & " could not be Assigned due to a conflict and/or Capacity issue.", TELLERAException)
				End If

				FillCourseDates()
			End If

			frmSearch.Dispose()
			frmSearch = Nothing

		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	''' <summary>
	''' Fills the lower panel with courses that conflict with the first selected row, as returned by
	''' tellera_CAM_Optimize_Conflicts. The panel opens only when that list has rows.
	''' </summary>
	Private Sub SetConflicts()
		Try
			Dim intDatesID As Integer
			Dim dacHolds As DataAccessComponent
			Dim pcParameters As SqlClient.SqlParameterCollection
			Dim dvConflicts As DataView

			dacHolds = New DataAccessComponent
			pcParameters = dacHolds.ParameterCollection

			If gvData.SelectedRowsCount > 0 Then
				intDatesID = gvData.GetSelectedRows()(0)

				pcParameters.Add("@CourseDatesID", SqlDbType.Int).Value = gvData.GetRowCellDisplayText(intDatesID, "ID")
				pcParameters.Add("@ScenarioID", SqlDbType.Int).Value = intScenarioID

				' The conflicts view reuses the main grid's sort expression, so the main grid must
				' already be bound.
				dvConflicts = dacHolds.Retrieve("tellera_CAM_Optimize_Conflicts", CType(dgvCourseDates.DataSource, DataView).Sort, pcParameters)

				If dvConflicts.Count > 0 Then
					dgvConflicts.DataSource = dvConflicts
					SetCourseDatesColumns(dgvConflicts)
					splCourseDates.Panel2Collapsed = False
				Else
					splCourseDates.Panel2Collapsed = True
				End If
			Else
				splCourseDates.Panel2Collapsed = True
			End If

			dacHolds.Dispose()
			dacHolds = Nothing
			pcParameters = Nothing
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	''' <summary>
	''' Builds the display settings SetGridView applies to the main grid: user date and time
	''' formats, multi-select, and friendlier captions.
	''' </summary>
	Private Function GetGridSettings() As DXGridSettings
		Dim oSettings As New DXGridSettings With {
			.DateFormat = TELLERAUser.FormatDateShortPlusDay,
			.TimeFormat = TELLERAUser.FormatTime,
			.ColumnsVisible = 18,
			.MultiSelect = True}
		' Positions 7 and 8 are formatted as times; SetCourseDatesColumns labels the same
		' positions Start Time and End Time.
		oSettings.TimeColumns.Add(7)
		oSettings.TimeColumns.Add(8)
		oSettings.Captions.Add(New DXGridCaption("EstimatedEnrollment", "Est Enroll"))
		oSettings.Captions.Add(New DXGridCaption("ActualEnrollment", "Act Enroll"))
		oSettings.Captions.Add(New DXGridCaption("Room", "Location"))
		oSettings.Captions.Add(New DXGridCaption("RoomType", TELLERASettings.RoomTitleSingular & " Type"))
		Return oSettings
	End Function

	''' <summary>
	''' Labels the conflicts grid by column position, so it depends on the column order returned by
	''' the conflicts procedure. The first header includes the row count, such as "Course (3)".
	''' </summary>
	Private Sub SetCourseDatesColumns(ByVal dgv As TELLERA.Common.Controls.DataGridView)
		dgv.Columns(0).HeaderText = "Course (" & dgv.Rows.Count & ")"
		dgv.Columns(1).HeaderText = "Shares Space"
		dgv.Columns(3).HeaderText = "Course Title"
		dgv.Columns(4).HeaderText = "Course Type"
		dgv.Columns(7).HeaderText = "Start Time"
		dgv.Columns(8).HeaderText = "End Time"
		dgv.Columns(9).HeaderText = "Est Enroll"
		dgv.Columns(10).HeaderText = "Act Enroll"
		dgv.Columns(11).HeaderText = "Location"
		dgv.Columns(12).HeaderText = TELLERASettings.RoomTitleSingular & " Type"
		dgv.Columns(15).HeaderText = "Notes"

		' Columns are auto-sized to their visible cells only when no saved widths exist, so saved
		' user widths take precedence.
		If Not dgv.ColumnsSaved Then
			dgv.AutoResizeColumn(0, Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells)
			dgv.AutoResizeColumn(1, Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells)
			dgv.AutoResizeColumn(3, Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells)
			dgv.AutoResizeColumn(4, Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells)
			dgv.AutoResizeColumn(7, Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells)
			dgv.AutoResizeColumn(8, Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells)
			dgv.AutoResizeColumn(9, Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells)
			dgv.AutoResizeColumn(10, Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells)
			dgv.AutoResizeColumn(11, Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells)
			dgv.AutoResizeColumn(12, Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells)
		End If
	End Sub

	''' <summary>
	''' Swaps rooms between the first two selected rows through tellera_CAM_Optimize_SwapRoom. The
	''' selection handler enables Swap only when exactly two matching rows are selected.
	''' </summary>
	Private Sub SwapCourses()
		Try
			Dim intFirst As Integer
			Dim intSecond As Integer
			Dim dacHolds As DataAccessComponent
			Dim pcParameters As SqlClient.SqlParameterCollection

			If gvData.SelectedRowsCount = 0 Then Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
			If MessageBox.Show("Are you sure you want to swap the " & TELLERASettings.RoomTitlePlural & " on these two Course Dates?", "Swap " & TELLERASettings.RoomTitlePlural, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Exit Sub

			dacHolds = New DataAccessComponent
			pcParameters = dacHolds.ParameterCollection

			intFirst = gvData.GetSelectedRows()(0)
			intSecond = gvData.GetSelectedRows()(1)

			Dim intFirstDateID As Integer = CInt(gvData.GetRowCellDisplayText(intFirst, "ID"))
			Dim intSecondDateID As Integer = CInt(gvData.GetRowCellDisplayText(intSecond, "ID"))

			pcParameters.Add("@ScenarioID", SqlDbType.Int).Value = intScenarioID
			pcParameters.Add("@CourseDatesID", SqlDbType.Int).Value = intFirstDateID
			pcParameters.Add("@SwapCourseDatesID", SqlDbType.Int).Value = intSecondDateID

			dacHolds.Execute("tellera_CAM_Optimize_SwapRoom", pcParameters)

			dacHolds.Dispose()
			pcParameters = Nothing

			FillCourseDates()
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	''' <summary>
	''' Locks in the current room on each selected row after confirmation. Unlike assignment, each
	''' row's own ID is always sent, even for cross-listed rows.
	''' </summary>
	Private Sub LockRoomAssignment()
		Try
			Dim intRowHandle As Integer
			Dim dacDates As DataAccessComponent
			Dim pcParameters As SqlClient.SqlParameterCollection

			If gvData.SelectedRowsCount = 0 Then Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
			If MessageBox.Show("Are you sure you want to lock in the " & TELLERASettings.RoomTitleSingular & " assignments on the selected Course Dates?", "Lock In " & TELLERASettings.RoomTitleSingular & " Assignments", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Exit Sub

			dacDates = New DataAccessComponent
			pcParameters = dacDates.ParameterCollection

			For Each intRowHandle In gvData.GetSelectedRows()
				pcParameters.Clear()
				pcParameters.Add("@ScenarioID", SqlDbType.Int).Value = intScenarioID
				pcParameters.Add("@CourseDatesID", SqlDbType.Int).Value = gvData.GetRowCellDisplayText(intRowHandle, "ID")

				dacDates.Execute("tellera_CAM_ResolveRoom_LockIn", pcParameters)
			Next

			dacDates.Dispose()
			dacDates = Nothing
			pcParameters = Nothing

			FillCourseDates()
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	''' <summary>
	''' Fires on both column moves and width changes, and only marks the layout as needing a save.
	''' </summary>
	Private Sub gvData_ColumnPositionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gvData.ColumnPositionChanged, gvData.ColumnWidthChanged
		blnSaveGridView = True
	End Sub

	''' <summary>
	''' Saves layout changes made since the last rebuild, because FillCourseDates saves only when it
	''' next runs.
	''' </summary>
	Private Sub frmScenarioResolve_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		If blnSaveGridView Then TELLERAGridSettings.Save(Me, gvData, String.Empty, 0, CategoryType.None)
	End Sub

	''' <summary>
	''' Copies room assignments from a scenario the user picks into this scenario. Every current row
	''' whose ID or cross-list parent matches an imported course dates ID gets that room through
	''' tellera_CAM_ResolveRoom.
	''' </summary>
	Private Sub ImportRoomAssignments()
		Try
			Dim intFromScenarioID As Integer
			Dim dacDates As DataAccessComponent
			Dim pcParameters As SqlClient.SqlParameterCollection
			Dim dvDates As DataView
			Dim blnConflict As Boolean
			Dim blnSuccess As Boolean
			Dim rdr As System.Data.DataTableReader

			' The import dialog is disposed on both paths; cancelling leaves without touching any
			' data.
			With New frmScenarioImport
				If .ShowDialog(MdiParent) = Windows.Forms.DialogResult.OK Then
					intFromScenarioID = .ScenarioID
				Else
					.Dispose()
					Exit Sub
				End If
				.Dispose()
			End With

			Cursor.Current = Windows.Forms.Cursors.WaitCursor

			dacDates = New DataAccessComponent
			pcParameters = dacDates.ParameterCollection

			pcParameters.Add("@FromScenarioID", SqlDbType.Int).Value = intFromScenarioID
			pcParameters.Add("@ToScenarioID", SqlDbType.Int).Value = intScenarioID

			' A separate DataView over the grid's table is filtered here, so the grid's own bound
			' view and its sort stay unchanged.
			dvDates = New DataView(CType(dgvCourseDates.DataSource, DataView).Table)
			Dim dvRooms As DataView = dacDates.Retrieve("tellera_CAM_Scenario_ImportRoomAssignments", pcParameters)

			For Each drv As DataRowView In dvRooms
				' Matches the imported course dates and any rows cross-listed under it. For
				' example, imported ID 17 selects row 17 and a row whose parent is 17, and both
				' resolve to 17.
				dvDates.RowFilter = "ID = " & drv("CourseDatesID") & " OR CrossListDatesParentID = " & drv("CourseDatesID")

				For Each drvDates As DataRowView In dvDates
					pcParameters.Clear()
					pcParameters.Add("@ScenarioID", SqlDbType.Int).Value = intScenarioID
					pcParameters.Add("@RoomID", SqlDbType.Int).Value = drv("RoomID")

					If drvDates("CrossListDatesParentID") = 0 Then
						pcParameters.Add("@CourseDatesID", SqlDbType.Int).Value = drvDates("ID")
					Else
						pcParameters.Add("@CourseDatesID", SqlDbType.Int).Value = drvDates("CrossListDatesParentID")
					End If

					rdr = dacDates.ExecuteReader("tellera_CAM_ResolveRoom", pcParameters)

					If rdr.Read Then blnSuccess = CBool(rdr("Success"))
					rdr.Close()

					If Not blnSuccess Then blnConflict = True
				Next
			Next

			dacDates.Dispose()

			' The grid is refreshed before the conflict exception is thrown, and the Finally block
			' restores the cursor on every path.
			FillCourseDates()

			If blnConflict Then
				Throw New Exception("One or more " & TELLERASettings.RoomTitleSingular & " assignments could not be set due to a conflict.", TELLERAException)
			End If
		Catch ex As Exception
			ErrorHandler(ex)
		Finally
			Cursor.Current = Windows.Forms.Cursors.Default
		End Try
	End Sub
#End Region
End Class
