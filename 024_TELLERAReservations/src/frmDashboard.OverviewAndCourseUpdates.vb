' Loads a saved query into the dashboard's date and academic filter controls, draws the executive
' overview bar chart, builds the report comment and manages the post-publish course update lists.
' SetQuery resets the filter controls and loads a BrowseFilter from the selected query row. It
' then shows panels by browse mode and copies any booking or usage date range into the calendars,
' so the choice between fetching data now and falling back to snapshot dates rests only on the new
' filter. FillExecutiveOverview validates the overview inputs and saves settings before
' SetExecutiveOverviewDetails clears the old bar panels, queries counts and details, and adds bars
' scaled to the largest count. RefreshCourseDates reloads the course and crosslist views for the
' selected domain term, rebinds the grid, reapplies or clears pending room assignments and
' restores the prior selection; the process and open actions work on whichever tab is showing.
Imports System.ComponentModel
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Data
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common.List
Imports TELLERA.Common.Functions

Partial Public Class frmDashboard
	Inherits GenericForm

	Private Sub SetQuery()

		Try

			Dim row As DataGridViewRow = dgvQueries.RowSelected

			If row Is Nothing Then Exit Sub

			' Calendars are emptied first so that the check after the field loop sees only dates
			' taken from the newly loaded filter.
			calDateStart.DateSelected = Nothing
			calDateEnd.DateSelected = Nothing
			cboDates.SelectedIndex = 0
			cboDomain.SelectedIndex = 0
			cboTerm.SelectedIndex = 0

			dgvResults.Clear(True)

			lblNumberOfRecords.Visible = False

			' A new filter is built for every selection, and the combo-room setting must be set
			' before Load so the load can use it.
			objCurrentFilter = New BrowseFilter()
			objCurrentFilter.IncludeComboRoomComponents = TELLERAUser.QueryBuilderIncludeComboRoomComponents
			objCurrentFilter.Load(row.Cells("ID").Value)

			' These are the defaults; the Select Case changes only what differs per mode, so any
			' mode it does not list, such as Normal, keeps them.
			chkUseSpecificTimes.Visible = True
			pnlDates.Visible = True
			pnlAcademic.Visible = False

			Select Case objCurrentFilter.BrowseMode
				Case BrowseMode.Usage

					chkUseSpecificTimes.Visible = False
					lblDateTime.Text = "Transaction Date"

				Case BrowseMode.CourseSectionMapping

					pnlDates.Visible = False

				Case BrowseMode.[Academic]

					pnlAcademic.Visible = True
					lblDomain.Text = TELLERASettings.DomainTitleSingular & ":"
					lblDateTime.Text = TELLERASettings.DomainTitleSingular & "/Term"
					cboDomain.DataSource = CampusDomains(False)

					' DomainSecondary users start on their default domain and the domain combo
					' keeps its current enabled state; everyone else starts on their own domain,
					' with the domain controls enabled only with ScheduleDepartmental access.
					If TELLERAUser.Type = UserType.DomainSecondary Then

						cboDomain.SelectedValue = TELLERAUser.DefaultDomainID

					Else

						cboDomain.SelectedValue = TELLERAUser.DomainID
						lblDomain.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.ScheduleDepartmental)
						cboDomain.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.ScheduleDepartmental)

					End If

					SetDomain()

			End Select

			For Each bf As BrowseField In objCurrentFilter.Fields

				If bf.FilterDescription <> String.Empty Then

					' AndAlso binds tighter than Or, so this reads as a booking-start field in
					' Normal or Academic mode, or a usage-date field in Usage mode.
					' CourseSectionMapping never matches, and if several fields match, the last
					' one wins.
					If (objCurrentFilter.BrowseMode = BrowseMode.Normal Or objCurrentFilter.BrowseMode = BrowseMode.[Academic]) AndAlso bf.Field = BrowseFieldType.BookingStartDateTime _
					  Or
					   objCurrentFilter.BrowseMode = BrowseMode.Usage AndAlso bf.Field = BrowseFieldType.UsageDate Then

						calDateStart.DateSelected = bf.Value1

						' An empty second value gives a one-day range: Value1 of 3/1 with no
						' Value2 sets both calendars to 3/1.
						If Nz(bf.Value2) Is Nothing Then
							calDateEnd.DateSelected = CDate(bf.Value1)
						Else
							calDateEnd.DateSelected = bf.Value2
						End If

					End If

				End If

			Next

			' A stored date range runs the query at once; without one the form switches to
			' Snapshot and lets SetDates fill the calendars.
			If calDateStart.DateSelected <> Nothing Then
				cboDates.SelectedValue = DatesType.SelectedDates
				GetData()
			Else
				cboDates.SelectedValue = DatesType.Snapshot
				SetDates()
			End If

			' The chart button depends on FilterType rather than BrowseMode, and a ChartType of 0
			' keeps it disabled.
			If objCurrentFilter.FilterType = BrowseMode.Normal AndAlso objCurrentFilter.ChartType <> 0 Then
				btnChart.Enabled = True
			Else
				btnChart.Enabled = False
			End If

		Catch ex As Exception
			ErrorHandler(ex)
		End Try

	End Sub

	Private Sub SelectQueries()

		Try

			Dim f As frmQueryPicker = New frmQueryPicker()
			' The query list is rebuilt only when the picker returns OK.
			If f.ShowDialog(MdiParent) = DialogResult.OK Then FillQueryList()
			f.Dispose()

		Catch ex As Exception
			ErrorHandler(ex)
		End Try

	End Sub

#Region "Executive Overview"

	Private Sub FillExecutiveOverview()

		Try

			If blnClosing Then Exit Sub

			' An empty overview date defaults to GetTodayOffSet.
			If calOverviewDate.DateSelected = Nothing Then calOverviewDate.DateSelected = GetTodayOffSet()

			' Throwing sends the message through ErrorHandler and leaves the settings unsaved when
			' no overview type is picked.
			If cboOverviewType.CheckValueSelected() = Constants.EMSIDNothing Then
				cboOverviewType.Focus()
				Throw New Exception("Overview Type is required.")
			End If

			SaveDashboardSettings()
			SetExecutiveOverviewDetails()

		Catch ex As Exception
			ErrorHandler(ex)
		End Try

	End Sub

	Private Sub SetExecutiveOverviewDetails()

		Try

			Dim objDataView As DataView,
				intMaxRecordCount As Integer

			ClearOverviewDetails()

			Dim lngSelectedStatusIDs As New List(Of Integer),
				lngSelectedBuildingIDs As New List(Of Integer)

			' EditedFormattedValue reads the check box as shown, including a change not yet
			' committed in the cell being edited.
			For Each dgvRow As DataGridViewRow In dgvStatuses.Rows
				If CBool(dgvRow.Cells("Checked").EditedFormattedValue) Then lngSelectedStatusIDs.Add(dgvRow.Cells("ID").Value)
			Next

			For Each dgvRow As DataGridViewRow In dgvBuildings.Rows
				If CBool(dgvRow.Cells("Checked").EditedFormattedValue) Then lngSelectedBuildingIDs.Add(dgvRow.Cells("ID").Value)
			Next

			Cursor = Cursors.WaitCursor

			'Get the total counts
			objDataView = ExecutiveOverviewCounts(calOverviewDate.DateSelected, lngSelectedStatusIDs, lngSelectedBuildingIDs, TELLERAUser.ID)

			' An empty counts view shows zeros instead of failing on row 0.
			If objDataView.Count > 0 Then
				lblTotalReservations.Text = CStr(objDataView(0)("ReservationCount"))
				lblTotalBookings.Text = CStr(objDataView(0)("BookingCount"))
			Else
				lblTotalReservations.Text = "0"
				lblTotalBookings.Text = "0"
			End If

			'Get the details
			objDataView = ExecutiveOverviewDetails(calOverviewDate.DateSelected, cboOverviewType.SelectedValue, lngSelectedStatusIDs, lngSelectedBuildingIDs, TELLERAUser.ID)

			If CInt(cboOverviewType.SelectedValue) = ExecutiveOverviewType.ServiceOrders Then
				pnlOverviewBookingsLabel.Visible = False
				pnlOverviewServiceOrdersLabel.Visible = True
			Else
				pnlOverviewBookingsLabel.Visible = True
				pnlOverviewServiceOrdersLabel.Visible = False
			End If

			'Get the max count in the data view to calculate the percentage width for the bar chart
			For Each dvr As DataRowView In objDataView
				' intMaxRecordCount starts at 0; with counts 3, 8 and 5 it ends at 8, and every
				' bar width is scaled against it.
				If dvr("RecordCount") > intMaxRecordCount Then intMaxRecordCount = CInt(dvr("RecordCount"))
			Next

			'Add a panel for each row in the dataview
			If pnlExecutiveOverviewDetails Is Nothing Then Exit Sub

			Cursor = Cursors.WaitCursor
			' WM_SETREDRAW 0 stops painting while rows are added; the Finally block turns painting
			' back on even after an error.
			SendMessage(pnlExecutiveOverviewDetails.Handle, WM_SETREDRAW, 0, 0)

			' A maximum of 0 adds no bars, which also keeps CreateOverviewDetail from dividing by
			' zero.
			If intMaxRecordCount > 0 Then
				For Each dvr As DataRowView In objDataView
					CreateOverviewDetail(CStr(dvr("Description")), CInt(dvr("RecordCount")), intMaxRecordCount)
				Next

			End If

			objDataView.Dispose()
			objDataView = Nothing

		Catch ex As Exception
			ErrorHandler(ex)
		Finally

			If pnlExecutiveOverviewDetails Is Nothing = False Then
				pnlExecutiveOverviewDetails.Visible = True
				SendMessage(pnlExecutiveOverviewDetails.Handle, WM_SETREDRAW, 1, 0)
				Invalidate(True)
				Cursor = Cursors.Default
				System.Windows.Forms.Application.DoEvents()
			End If

		End Try

	End Sub

	Private Sub ClearOverviewDetails()

		Try

			'Delete the panels created dynamically
			Dim lstPanels As New List(Of Panel)

			' Panels are gathered first and disposed afterwards, because disposing a child removes
			' it from Controls while that collection is being enumerated. The two heading panels
			' are kept.
			For Each ctl As Panel In pnlExecutiveOverviewDetails.Controls
				If ctl Is pnlOverviewBookingsLabel = False AndAlso ctl Is pnlOverviewServiceOrdersLabel = False Then lstPanels.Add(ctl)
			Next

			For Each ctl As Panel In lstPanels
				ctl.Dispose()
			Next

		Catch ex As Exception
			ErrorHandler(ex)
		End Try

	End Sub

	''' <summary>
	''' Builds one chart row of description, bar and count. Bar space is the details panel width
	''' minus 185.
	''' </summary>
	Private Sub CreateOverviewDetail(ByVal strDescription As String, ByVal intCount As Integer, ByVal intMaxCount As Integer)

		Try

			Dim pnlBar As New Panel(),
				lblDescription As New TELLERA.Common.Controls.Label(),
				lblBar As New TELLERA.Common.Controls.Label(),
				lblCount As New TELLERA.Common.Controls.Label(),
				intPanelWidth As Integer = pnlExecutiveOverviewDetails.Width - 185

			lblDescription.Text = strDescription & ":"
			lblDescription.AutoSize = False
			lblDescription.Width = 138
			lblDescription.Height = 20
			lblDescription.Left = 7
			lblDescription.Top = 0

			lblBar.AutoSize = False
			lblBar.Left = 140
			lblBar.Top = 0
			lblBar.Height = 20
			' Uses floating-point division, rounded on assignment to Width: a 585-pixel panel
			' leaves 400, so a count of 3 against a maximum of 4 gives a 300-pixel bar.
			lblBar.Width = intCount / intMaxCount * intPanelWidth
			lblBar.ForeColor = SystemColors.ControlLightLight
			lblBar.BackColor = SystemColors.Highlight
			lblBar.BorderStyle = BorderStyle.FixedSingle
			lblBar.Font = New Font(lblBar.Font, FontStyle.Bold)
			lblBar.TextAlign = System.Drawing.ContentAlignment.MiddleRight

			lblCount.AutoSize = False
			lblCount.Text = CStr(intCount)
			' The count label sits 2 pixels right of the bar's end, so it moves with the bar
			' length.
			lblCount.Left = lblBar.Left + lblBar.Width + 2
			lblCount.Top = 0
			lblCount.Height = 20
			lblCount.Width = 35
			lblCount.Font = New Font(lblCount.Font, FontStyle.Bold)

			pnlBar.Controls.Add(lblDescription)
			pnlBar.Controls.Add(lblBar)
			pnlBar.Controls.Add(lblCount)
			' The description spans 7 to 145 and the bar starts at 140, so the bar is brought
			' forward to draw over the 5-pixel overlap.
			lblBar.BringToFront()

			pnlBar.Dock = DockStyle.Top
			pnlBar.Height = 24
			pnlExecutiveOverviewDetails.Controls.Add(pnlBar)

			' Top docking is laid out from the back of the z-order, so bringing each new row to
			' the front docks it below the rows added before it, keeping the data view's order.
			pnlBar.BringToFront()

		Catch ex As Exception
			ErrorHandler(ex)
		End Try

	End Sub

#End Region

	Private Function BuildReportComment() As String

		Dim RetVal = String.Empty

		If pnlDates.Visible Then

			' Dates are compared as formatted text, so two times on the same day give a single
			' date, e.g. "Reporting Period: 3/1"; other ranges read "3/1 thru 3/5".
			If Format(calDateStart.DateSelected, TELLERAUser.FormatDateShort) = Format(calDateEnd.DateSelected, TELLERAUser.FormatDateShort) Then
				RetVal = "Reporting Period: " & Format(calDateStart.DateSelected, TELLERAUser.FormatDateShort)
			Else
				RetVal = "Reporting Period: " & Format(calDateStart.DateSelected, TELLERAUser.FormatDateShort) & " thru " & Format(calDateEnd.DateSelected, TELLERAUser.FormatDateShort)
			End If

			If txtReportComment.Text.Length > 0 Then
				RetVal &= vbCrLf & vbCrLf & txtReportComment.Text
			End If

		Else
			' With the date panel hidden, only the user's comment text is returned.
			RetVal = txtReportComment.Text
		End If

		Return RetVal

	End Function

#Region "Course Updates"

	Private Sub FillCourseUpdates()

		Try
			dgvCourses.DataSource = dvwCourseDates

			' The ID column is placed one past the visible columns.
			dgvCourses.IDColumn = dgvCourses.ColumnsVisible + 1

			' Header indexes are fixed positions in the first result set of the course query, so
			' the headers depend on that column order. The first header also shows the row count.
			dgvCourses.Columns(0).HeaderText = "Change Status (" & dgvCourses.Rows.Count & ")"
			dgvCourses.Columns(5).HeaderText = TELLERASettings.SISTitle & " XList"
			dgvCourses.Columns(15).HeaderText = "Current TELLERA " & TELLERASettings.RoomTitleSingular & " Type"
			dgvCourses.Columns(16).HeaderText = TELLERASettings.SISTitle & " " & TELLERASettings.RoomTitleSingular
			dgvCourses.Columns(17).HeaderText = TELLERASettings.SISTitle & " " & TELLERASettings.RoomTitleSingular & " Type"
			dgvCourses.Columns(18).HeaderText = "Assign To TELLERA " & TELLERASettings.RoomTitleSingular


			' Columns are auto-sized only when no saved layout exists, so a user's saved widths
			' are not overwritten.
			If dgvCourses.ColumnsSaved = False Then
				dgvCourses.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
				dgvCourses.AutoResizeColumn(5, DataGridViewAutoSizeColumnMode.DisplayedCells)
				dgvCourses.AutoResizeColumn(15, DataGridViewAutoSizeColumnMode.DisplayedCells)
				dgvCourses.AutoResizeColumn(16, DataGridViewAutoSizeColumnMode.DisplayedCells)
				dgvCourses.AutoResizeColumn(17, DataGridViewAutoSizeColumnMode.DisplayedCells)
				dgvCourses.AutoResizeColumn(18, DataGridViewAutoSizeColumnMode.DisplayedCells)
			End If

			btnCourseUpdatesOpen.Enabled = True

		Catch ex As Exception
			ErrorHandler(ex)
		End Try

	End Sub

	Private Sub RefreshCourseDates()

		RefreshCourseDates(False)

	End Sub

	Private Sub RefreshCourseDates(ByVal blnDomainTermChange As Boolean)

		Try
			Dim intSelectedCourseDatesID As Integer

			' The current row is remembered only on a plain refresh with exactly one row selected,
			' so it can be reselected after the reload.
			If blnDomainTermChange = False AndAlso dgvCourses.RowSelected IsNot Nothing AndAlso dgvCourses.SelectedRows.Count = 1 Then intSelectedCourseDatesID = CInt(dgvCourses.RowSelected.Cells("ID").Value)

			Dim dac As New TELLERA.Common.DataAccessComponent()
			Try
				Dim params As SqlClient.SqlParameterCollection = dac.ParameterCollection()
				' With no domain term selected the procedure is called with ID 0.
				Dim intDomainTermID As Integer = If(dgvDomainTerms.RowSelected Is Nothing, 0, CInt(dgvDomainTerms.RowSelected.Cells("ID").Value))

				params.Add("@DomainTermID", SqlDbType.Int).Value = intDomainTermID

				Dim DataSet = dac.RetrieveDataset("tellera_CAM_PostPublishCourses", params)
				' The first result table holds the course dates and the second the crosslisting
				' rows.
				dvwCourseDates = New DataView(DataSet.Tables(0))
				dvwCourseDates.Sort = "ChangeType, [Change Status], Course"
				CourseDatesXList = New DataView(DataSet.Tables(1))

				FillCourseUpdates()

				' A domain-term change discards pending room assignments; a plain refresh copies
				' them onto the new rows.
				If blnDomainTermChange = True Then
					gRoomAssignments.Clear()
				Else
					SetRoomAssignments()
				End If

				If blnDomainTermChange = False AndAlso intSelectedCourseDatesID > 0 AndAlso dgvCourses.RowCount > 0 Then
					dgvCourses.SelectItem(intSelectedCourseDatesID)
				End If

				' When neither the course nor the crosslisting view has rows, the term's
				' AutoSyncUpdatesExist flag is cleared and the term list is reloaded. The
				' parameter collection is cleared so it can be reused.
				If blnDomainTermChange = False AndAlso dvwCourseDates.Count = 0 AndAlso dvwCrosslistings.Count = 0 Then
					If intDomainTermID <> 0 Then
						params.Clear()
						params.Add("@ID", SqlDbType.Int).Value = intDomainTermID
						params.Add("@AutoSyncUpdatesExist", SqlDbType.Bit).Value = False

						dac.Execute("tellera_CAM_AutoSyncDomainTerm_Update", params)
					End If

					FillDomainTerms()
				End If

				SetCourseUpdatesButtons()
				EnableCourseUpdatesButtons()

				params = Nothing
			Finally
				' The data access component is disposed whether or not the query succeeds.
				dac.Dispose()
				dac = Nothing
			End Try

		Catch ex As Exception
			ErrorHandler(ex)
		End Try

	End Sub

	''' <summary>
	''' Matches each grid row to pending assignments by course-dates ID; if several assignments
	''' share an ID, the last one wins.
	''' </summary>
	Private Sub SetRoomAssignments()
		Try
			For Each dgvRow As DataGridViewRow In dgvCourses.Rows
				For Each ra In gRoomAssignments
					If ra.CourseDatesID = dgvRow.Cells("ID").Value Then
						dgvRow.Cells("TELLERARoomID").Value = ra.RoomID
						dgvRow.Cells("TELLERARoom").Value = ra.Room
					End If
				Next
			Next

		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	Private Sub ProcessCourseUpdates()

		Try
			' The selected tab decides both the confirmation text and the work done.
			Dim blnCourseUpdatesChecked As Boolean = tabPostPublishCourses.SelectedTab Is tabCourses

			If blnCourseUpdatesChecked Then
				If dgvCourses.RowSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
				' The confirmation defaults to No.
				If MessageBox.Show("Are you sure you want to Process the selected Course Dates?", "Process Course Updates", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub
			Else
				If dgvCrosslistValidation.RowSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
				If MessageBox.Show("Is it OK to mark the selected items as 'Reviewed'?", "Mark As Reviewed", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub
			End If

			Cursor.Current = Cursors.WaitCursor

			If blnCourseUpdatesChecked Then
				' Course rows are marked reviewed and cancellations applied before ProcessCourses.
				' The grid reloads only when ProcessCourses returns True.
				CourseUpdatesMarkAsReviewed()
				CancelCourseDates
				If ProcessCourses() = True Then
					RefreshCourseDates
				End If
			Else
				CourseUpdatesMarkAsReviewed()
				RefreshCrosslistings
			End If

		Catch ex As Exception
			ErrorHandler(ex)
		Finally
			Cursor.Current = Cursors.Default
		End Try

	End Sub

	Private Sub CourseUpdatesOpenNavigator()

		Try

			' Does nothing while the open button is disabled, whatever triggered the call.
			If Not btnCourseUpdatesOpen.Enabled Then Exit Sub

			If tabPostPublishCourses.SelectedTab Is tabCourses Then
				If dgvCourses.RowSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
				' A ReservationID of 0 opens no navigator.
				If dgvCourses.RowSelected.Cells("ReservationID").Value <> 0 Then CType(MdiParent, BaseForm).NewNavigator(dgvCourses.RowSelected.Cells("ReservationID").Value)
			Else
				If dgvCrosslistValidation.RowSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
				If dgvCrosslistValidation.RowSelected.Cells("ReservationID").Value <> 0 Then CType(MdiParent, BaseForm).NewNavigator(dgvCrosslistValidation.RowSelected.Cells("ReservationID").Value)
			End If

		Catch ex As Exception
			ErrorHandler(ex)
		End Try

	End Sub

#End Region

End Class
