' Handles the dashboard's post-publish course update actions: processing changed course dates,
' marking items as reviewed, cancelling dropped dates, assigning rooms, and sharing or unsharing
' space between courses. ProcessCourses scans the selected course rows for warning conditions and
' asks the user to confirm each one. It then runs a stored procedure for each qualifying row and,
' unless manual publishing is set, pushes the successful room assignments to the campus web
' service. Most actions read the selected rows of dgvCourses and the selected row of
' dgvDomainTerms, while the crosslisting actions work on dgvCrosslistValidation. AssignRoom keeps
' gRoomAssignments in step with a parent course date and its children; exceptions go to
' ErrorHandler.
Imports System.Data.SqlClient
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Functions
Imports TELLERA.Common.Class
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Controls
Imports TELLERA.Reservations.Functions
Imports TELLERA.Outlook.Classes
Imports System.Web.HttpUtility

Partial Public Class frmDashboard
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region "Share / Unshare Crosslistings"

	''' <summary>
	''' Returns True only when every step finishes. It returns False when the user answers No to any
	''' warning, and also after an exception, because the function then falls off the end and
	''' returns the Boolean default.
	''' </summary>
	Private Function ProcessCourses() As Boolean
		Try

			Dim oDA As New TELLERA.Common.DataAccessComponent
			Dim oPC As SqlParameterCollection = oDA.ParameterCollection
			Dim oResult As DataTableReader
			Dim oSuccess As Boolean
			Dim oHasServices As Boolean
			Dim oHasUnassigned As Boolean
			Dim oOverCapacity As Boolean
			Dim oRoomNotAvailable As Boolean
			Dim oBookingsMoved As Boolean
			Dim oRoomAssignments As New List(Of RoomAssignment)
			Dim r As RoomAssignment

			' The first pass only gathers warning flags, and each flag is set at most once. The
			' loop stops early once all five are set, so for example 200 selected rows with every
			' condition present in the first three rows are scanned only three times.
			For Each row As DataGridViewRow In dgvCourses.SelectedRows
				If Not oHasServices AndAlso row.Cells("Services").Value = "Yes" Then
					oHasServices = True
				End If
				' A row counts as unassigned only when its change type is Added, TimeChange or
				' SizeChange and ODRoom is True. These are the same three change types the second
				' pass publishes.
				If Not oHasUnassigned AndAlso (CType(row.Cells("ChangeType").Value, CampusChangeType) = CampusChangeType.Added _
				 OrElse CType(row.Cells("ChangeType").Value, CampusChangeType) = CampusChangeType.TimeChange _
				 OrElse CType(row.Cells("ChangeType").Value, CampusChangeType) = CampusChangeType.SizeChange) _
				 AndAlso CType(row.Cells("ODRoom").Value, Boolean) = True Then
					oHasUnassigned = True
				End If
				' Capacity is checked only for SizeChange rows. The comparison is between two cell
				' Objects, so it is late-bound: an enrollment of 45 against a capacity of 40
				' raises the flag.
				If Not oOverCapacity AndAlso CType(row.Cells("ChangeType").Value, CampusChangeType) = CampusChangeType.SizeChange _
				 AndAlso row.Cells("Enrollment").Value > row.Cells("Max. Capacity").Value Then
					oOverCapacity = True
				End If
				If Not oRoomNotAvailable AndAlso CType(row.Cells("RoomNotAvailable").Value, Boolean) = True Then
					oRoomNotAvailable = True
				End If
				If Not oBookingsMoved AndAlso CType(row.Cells("BookingsMoved").Value, Boolean) = True Then
					oBookingsMoved = True
				End If
				If oHasServices AndAlso oHasUnassigned AndAlso oOverCapacity AndAlso oRoomNotAvailable AndAlso oBookingsMoved Then
					Exit For
				End If
			Next

			' The prompts run in a fixed order: unassigned, services, capacity, room not
			' available, bookings moved. Each defaults to No (Button2), so pressing Enter cancels,
			' and any No returns before the database is touched.
			If oHasUnassigned AndAlso MessageBox.Show("One or more selected Courses are not assigned to a " & Variables.TELLERASettings.RoomTitleSingular _
			 & ". Is it OK to continue?", "Unassigned " & Variables.TELLERASettings.RoomTitleSingular, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
				Return False
			End If

			If oHasServices AndAlso MessageBox.Show("One or more selected Courses have Services that will need to be recreated. Is it OK to continue?", _
			 "Services Exist", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
				Return False
			End If

			If oOverCapacity AndAlso MessageBox.Show("One or more selected Courses violate the capacity of the assigned " & Variables.TELLERASettings.RoomTitleSingular _
			 & ". Is it OK to continue?", "Capacity Violation", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
				Return False
			End If

			If oRoomNotAvailable AndAlso MessageBox.Show("One or more selected Courses is assigned to a " & Variables.TELLERASettings.RoomTitleSingular _
			 & " that is not available. The Course will be set to a Conflict Status on the dates that the " & Variables.TELLERASettings.RoomTitleSingular & " is not available. Is it OK to continue?", _
			 Variables.TELLERASettings.RoomTitleSingular & " Not Available", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
				Return False
			End If

			If oBookingsMoved AndAlso MessageBox.Show("One or more selected Courses have Bookings that were manually moved to a new Date and/or new Time. " & _
			 "These changes will have to be done again manually. Is it OK to continue?", "Bookings Moved", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
				Return False
			End If

			' Rows with any other change type, such as Dropped or ReviewCourse, are skipped here.
			' Those are handled by CancelCourseDates and CourseUpdatesMarkAsReviewed.
			For Each row As DataGridViewRow In dgvCourses.SelectedRows
				Select Case CType(row.Cells("ChangeType").Value, CampusChangeType)
					Case CampusChangeType.Added, CampusChangeType.TimeChange, CampusChangeType.SizeChange
						' The parameter collection is shared by every call on oDA, so it must be
						' emptied for each row. Without this, the previous row's @CourseDatesID
						' and other parameters would still be in the collection.
						oPC.Clear()
						oSuccess = False

						oPC.Add("@CourseDatesID", SqlDbType.Int).Value = row.Cells("ID").Value
						oPC.Add("@RoomID", SqlDbType.Int).Value = row.Cells("TELLERARoomID").Value
						oPC.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
						' @PublishWithConflicts is added only for rooms flagged as not available.
						' For other rows it is left out, so the stored procedure uses its own
						' default.
						If CType(row.Cells("RoomNotAvailable").Value, Boolean) = True Then
							oPC.Add("@PublishWithConflicts", SqlDbType.Bit).Value = True
						End If
						oResult = oDA.ExecuteReader("tellera_CAM_PostPublishProcess", oPC)

						' Success is read from the first result row. If no row comes back,
						' oSuccess stays False and the course date is not queued for the web
						' service.
						If oResult.Read = True Then
							oSuccess = oResult("Success")
						End If
						oResult.Close()

						If oSuccess Then
							r = New RoomAssignment
							r.CourseDatesID = row.Cells("ID").Value
							r.RoomID = row.Cells("TELLERARoomID").Value
							oRoomAssignments.Add(r)
						End If
				End Select
			Next

			' When CampusManualPublish is off, each successfully published assignment is sent to
			' the campus web service at CampusWebServiceURL.
			If Not Variables.TELLERASettings.CampusManualPublish Then
				Dim oToken As String = String.Empty
				Dim oWebService As New TELLERA.Common.TELLERACampusWebService.TelleraCampusService
				Dim oError As Boolean
				oWebService.Url = Variables.TELLERASettings.CampusWebServiceURL

				' A token is fetched for every assignment: by network ID for a network login,
				' otherwise by user name and decrypted password. An authentication failure is
				' logged and rethrown to the outer Catch, so the remaining assignments are not
				' sent and the function returns False even though the database publish is already
				' done.
				For Each r In oRoomAssignments
					Try
						If Variables.TELLERAUser.IALoggedIn = True Then
							oToken = GetPublicToken(oWebService.AuthenticateNetworkUser(Variables.TELLERAUser.NetworkID))
						Else
							oToken = GetPublicToken(oWebService.AuthenticateUser(Variables.TELLERAUser.UserName, Decrypt(Variables.TELLERAUser.Password)))
						End If
					Catch ex As Exception
						ErrorHandler(ex, False)
						LogWebServiceError(r.CourseDatesID, True, ex.Message)
						Throw New Exception("Course Date(s) were published in TELLERA. However an error occurred while publishing to the " & Variables.TELLERASettings.SISTitle & ". See Event Log for details.")
					End Try

					' Each update is sent in its own Try. The local room update runs only if the
					' web service call succeeds, and a failure is logged against that course date
					' before the loop moves on to the next assignment.
					Try
						oWebService.UpdateCourseDate(oToken, r.CourseDatesID, r.RoomID)
						oPC.Clear()
						oPC.Add("@CourseDatesID", SqlDbType.Int).Value = r.CourseDatesID
						oPC.Add("@RoomID", SqlDbType.Int).Value = r.RoomID
						oDA.Execute("tellera_CAM_UpdateCourseDatesRoom", oPC)
					Catch ex As Exception
						' ErrorHandler is shown only for the first failure; later failures are
						' only logged, so the user is not flooded with dialogs.
						If Not oError Then
							ErrorHandler(ex, False)
						End If
						LogWebServiceError(r.CourseDatesID, True, ex.Message)
						oError = True
					End Try

				Next

				' A single summary message covers every update failure collected by oError.
				If oError Then
					MessageBox.Show("Course Date(s) were published in TELLERA. However an error occurred while publishing to the " & Variables.TELLERASettings.SISTitle & ". See Event Log for details.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
				End If
			Else
				' In manual mode, one log entry is written against the selected domain term's ID
				' rather than one per course date.
				LogWebServiceError(CInt(dgvDomainTerms.RowSelected.Cells("ID").Value), "Manual " & Variables.TELLERASettings.SISTitle & " Update Required.")
			End If

			oDA.Dispose()
			oDA = Nothing
			oPC = Nothing

			Return True

		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Function

	''' <summary>
	''' On the Courses tab, only ReviewCourse rows are collected, by course date ID. On the
	''' crosslisting tab, every selected row is collected by CourseID. The IDs go to the stored
	''' procedure as XML built by GetIDsXML, and the procedure runs even if no row matched.
	''' </summary>
	Private Sub CourseUpdatesMarkAsReviewed()
		Try
			Dim oIsCoursesTab As Boolean = (tabPostPublishCourses.SelectedTab Is tabCourses)
			Dim oDA As New TELLERA.Common.DataAccessComponent
			Dim oPC As SqlParameterCollection = oDA.ParameterCollection
			Dim oIDs As New List(Of Integer)

			If oIsCoursesTab Then
				For Each row As DataGridViewRow In dgvCourses.SelectedRows
					If CType(row.Cells("ChangeType").Value, CampusChangeType) = CampusChangeType.ReviewCourse Then
						oIDs.Add(CType(row.Cells("ID").Value, Integer))
					End If
				Next
			Else
				For Each crow As DataGridViewRow In dgvCrosslistValidation.SelectedRows
					oIDs.Add(CType(crow.Cells("CourseID").Value, Integer))
				Next
			End If

			If oIsCoursesTab Then
				oPC.Add("@CourseDatesList", SqlDbType.Xml).Value = TELLERA.Common.Functions.GetIDsXML(oIDs, "CourseDates")
				' Marks the reviewed course dates with the Unchanged post-publish state.
				oPC.Add("@SISChangePostPublish", SqlDbType.Int).Value = SISChangePostPublish.Unchanged
				oDA.Execute("tellera_CAM_PostPublishMarkAsReviewed", oPC)
			Else
				oPC.Add("@CourseList", SqlDbType.Xml).Value = TELLERA.Common.Functions.GetIDsXML(oIDs, "Courses")
				oDA.Execute("tellera_CAM_PostPublishCrosslistingsMarkAsReviewed", oPC)
			End If

			oDA.Dispose()
			oDA = Nothing
			oPC = Nothing

		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	''' <summary>
	''' Only rows whose change type is Dropped are cancelled; other selected rows are ignored. Each
	''' call records the current user, the domain term and a reason that names the SIS title.
	''' </summary>
	Private Sub CancelCourseDates()
		Try
			If dgvCourses.RowSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)

			Dim oDA As New TELLERA.Common.DataAccessComponent
			Dim oPC As SqlParameterCollection = oDA.ParameterCollection

			For Each row As DataGridViewRow In dgvCourses.SelectedRows
				' The parameters are cleared for every row, including skipped rows, so a cancel
				' call never carries parameters left over from an earlier row.
				oPC.Clear()
				If CType(row.Cells("ChangeType").Value, CampusChangeType) = CampusChangeType.Dropped Then
					oPC.Add("@DomainTermID", SqlDbType.Int).Value = dgvDomainTerms.RowSelected.Cells("ID").Value
					oPC.Add("@CourseDatesID", SqlDbType.Int).Value = row.Cells("ID").Value
					oPC.Add("@ReservationID", SqlDbType.Int).Value = row.Cells("ReservationID").Value
					oPC.Add("@CancelBy", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
					oPC.Add("@CancelReason", SqlDbType.NVarChar).Value = "Cancelled in " & Variables.TELLERASettings.SISTitle & "."
					oPC.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
					oPC.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
					oDA.Execute("tellera_CAM_PostPublishCancel", oPC)
				End If
			Next

			oDA.Dispose()
			oDA = Nothing
			oPC = Nothing

		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	''' <summary>
	''' Opens the availability dialog for the selected course date. On OK, it replaces the
	''' gRoomAssignments entries for that course date and every child linked to it in
	''' CourseDatesXList, all with the chosen room. For example, parent 10 with children 11 and 12
	''' ends up with three entries for the same room.
	''' </summary>
	Private Sub AssignRoom()
		Try
			Dim row As DataRowView
			Dim oRA As RoomAssignment

			If dgvCourses.RowSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)

			Dim f As New frmCourseRoomAvailability(CType(dgvCourses.RowSelected.Cells("ID").Value, Integer))
			f.DomainID = CType(dgvCourses.RowSelected.Cells("DomainID").Value, Integer)
			If f.ShowDialog(MdiParent) = Windows.Forms.DialogResult.OK Then
				'Remove the Room Assignment for the Selected Course then add it back in so the Selected Room is assigned.
				For Each oRA In gRoomAssignments
					If oRA.CourseDatesID = dgvCourses.RowSelected.Cells("ID").Value Then
						gRoomAssignments.Remove(oRA)
						Exit For
					End If
				Next
				' The filter limits the view to child rows of the selected parent. It stays on the
				' view after this method, and the second assignment below sets the same value
				' again.
				CourseDatesXList.RowFilter = "ParentID = " & dgvCourses.RowSelected.Cells("ID").Value
				For Each row In CourseDatesXList
					For Each oRA In gRoomAssignments
						If oRA.CourseDatesID = row("ChildID") Then
							gRoomAssignments.Remove(oRA)
							Exit For
						End If
					Next
				Next
				' The parent entry is added first, then one entry per child, all with the same
				' RoomID and Room.
				oRA = New RoomAssignment
				With oRA
					.CourseDatesID = dgvCourses.RowSelected.Cells("ID").Value
					.RoomID = f.RoomID
					.Room = f.Room
				End With
				gRoomAssignments.Add(oRA)
				CourseDatesXList.RowFilter = "ParentID = " & dgvCourses.RowSelected.Cells("ID").Value
				For Each row In CourseDatesXList
					oRA = New RoomAssignment
					With oRA
						.CourseDatesID = row("ChildID")
						.RoomID = f.RoomID
						.Room = f.Room
					End With
					gRoomAssignments.Add(oRA)
				Next

				' The grid is updated in place so that a later ProcessCourses sees the row as
				' assigned. ODRoom False clears the unassigned warning, RoomNotAvailable 0 clears
				' the availability warning, and the new capacity feeds the capacity check.
				dgvCourses.RowSelected.Cells("TELLERARoomID").Value = f.RoomID
				dgvCourses.RowSelected.Cells("TELLERARoom").Value = f.Room
				dgvCourses.RowSelected.Cells("Max. Capacity").Value = f.Capacity
				dgvCourses.RowSelected.Cells("ODRoom").Value = False
				dgvCourses.RowSelected.Cells("Notes").Value = String.Empty
				dgvCourses.RowSelected.Cells("RoomNotAvailable").Value = 0

				' A ReviewCourse row becomes SizeChange so that ProcessCourses will publish it,
				' because only Added, TimeChange and SizeChange rows are sent.
				If dgvCourses.RowSelected.Cells("ChangeType").Value = CampusChangeType.ReviewCourse Then
					dgvCourses.RowSelected.Cells("ChangeType").Value = CampusChangeType.SizeChange
				End If
			End If
			f.Dispose()
			f = Nothing

			' This runs whether the dialog returned OK or was cancelled.
			SetRoomAssignments()

		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	''' <summary>
	''' The space selector is scoped by the selected domain term, domain, term and course. A choice
	''' of the same course is rejected, and the grid is refreshed even when the dialog is cancelled.
	''' </summary>
	Private Sub Share()
		Try
			If dgvCourses.RowSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)

			Dim oCourseSpaceSelector As New TELLERA.Reservations.frmCourseSharesSpaceSelector(CInt(dgvDomainTerms.RowSelected.Cells("ID").Value), CInt(dgvDomainTerms.RowSelected.Cells("DomainID").Value), CInt(dgvDomainTerms.RowSelected.Cells("TermID").Value), CInt(dgvCourses.RowSelected.Cells("CourseID").Value))
			If oCourseSpaceSelector.ShowDialog(MdiParent) = DialogResult.OK Then
				If oCourseSpaceSelector.CourseID = dgvCourses.RowSelected.Cells("CourseID").Value Then
					Throw New Exception("Cannot Share Space with the same Course.", Variables.TELLERAException)
				End If

				Dim oDA As New TELLERA.Common.DataAccessComponent
				Dim oPC As SqlParameterCollection = oDA.ParameterCollection

				oPC.Add("@CourseID", SqlDbType.Int).Value = dgvCourses.RowSelected.Cells("CourseID").Value
				oPC.Add("@SharesSpaceID", SqlDbType.Int).Value = oCourseSpaceSelector.CourseID
				oDA.Execute("tellera_CAM_ShareSpace", oPC)

				oDA.Dispose()
				oPC = Nothing
			End If
			oCourseSpaceSelector.Dispose()
			oCourseSpaceSelector = Nothing

			RefreshCourseDates()

		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	Private Sub Unshare()
		Try
			If dgvCourses.RowSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
			' The confirmation defaults to No, so pressing Enter leaves the sharing unchanged.
			If MessageBox.Show("Are you sure you want to Unshare Space for the selected Course?", "Unshare Space", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub

			Dim iIDs As New List(Of Integer)
			' The single CourseID is wrapped in a list because the stored procedure takes an XML
			' list of courses.
			iIDs.Add(dgvCourses.RowSelected.Cells("CourseID").Value)
			Dim oDA As New TELLERA.Common.DataAccessComponent
			Dim oPC As SqlParameterCollection = oDA.ParameterCollection
			oPC.Add("@CourseList", SqlDbType.Xml).Value = TELLERA.Common.Functions.GetIDsXML(iIDs, "Courses")
			oDA.Execute("tellera_CAM_UnshareSpace", oPC)
			oDA.Dispose()
			oPC = Nothing

			RefreshCourseDates()

		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	''' <summary>
	''' The Courses tab shows Process together with Assign and Conflicts. The crosslisting tab
	''' relabels the same button Reviewed and shows Change Parent instead. Enabled states are then
	''' recalculated by EnableCourseUpdatesButtons.
	''' </summary>
	Private Sub SetCourseUpdatesButtons()
		Try
			If tabPostPublishCourses.SelectedTab Is tabCourses Then
				btnCourseUpdatesProcess.Text = "&Process"
				btnCourseUpdatesAssign.Visible = True
				btnCourseUpdatesConflicts.Visible = True
				btnCourseUpdatesChangeParent.Visible = False
			Else
				btnCourseUpdatesProcess.Text = "Re&viewed"
				btnCourseUpdatesAssign.Visible = False
				btnCourseUpdatesConflicts.Visible = False
				btnCourseUpdatesChangeParent.Visible = True
			End If

			EnableCourseUpdatesButtons()

		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	''' <summary>
	''' A domain term ID of 0 is passed when no term is selected. The crosslistings are reloaded
	''' only when the helper reports a change by returning True.
	''' </summary>
	Private Sub ChangeCourseParent()
		Try
			Dim iDomainTermID As Integer
			If dgvDomainTerms.RowSelected IsNot Nothing Then
				iDomainTermID = CInt(dgvDomainTerms.RowSelected.Cells("ID").Value)
			Else
				iDomainTermID = 0
			End If

			If ChangeSharesSpaceParent(iDomainTermID, True, dgvCrosslistValidation) Then
				RefreshCrosslistings()
			End If

		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	Private Sub ShareCrosslistings()
		Try
			' When no term is selected, iDomainID is never assigned and keeps the Integer default
			' of 0, like the other two IDs.
			Dim iDomainTermID, iDomainID As Integer
			Dim iTermID As Integer
			If dgvDomainTerms.RowSelected IsNot Nothing Then
				iDomainTermID = CInt(dgvDomainTerms.RowSelected.Cells("ID").Value)
				iDomainID = CInt(dgvDomainTerms.RowSelected.Cells("DomainID").Value)
				iTermID = CInt(dgvDomainTerms.RowSelected.Cells("TermID").Value)
			Else
				iDomainTermID = 0
				iTermID = 0
			End If

			If CampusShareSpace(iDomainTermID, iDomainID, iTermID, True, dgvCrosslistValidation) Then
				RefreshCrosslistings()
			End If

		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	''' <summary>
	''' This follows the same pattern as ChangeCourseParent: 0 is used when no term is selected, and
	''' the list is refreshed only when the unshare helper returns True.
	''' </summary>
	Private Sub UnShareCrosslistings()
		Try
			Dim iDomainTermID As Integer
			If dgvDomainTerms.RowSelected IsNot Nothing Then
				iDomainTermID = CInt(dgvDomainTerms.RowSelected.Cells("ID").Value)
			Else
				iDomainTermID = 0
			End If

			If CampusUnshareSpace(iDomainTermID, True, dgvCrosslistValidation) Then
				RefreshCrosslistings()
			End If
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

#End Region
End Class
