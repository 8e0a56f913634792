' Moves the reservation wizard between its panels: panel 1 collects search criteria, panel 2 lists
' available and conflicting rooms or dates, and panel 3 (or its add-bookings variant) collects
' event details and completes the booking. MoveNext validates panel 1, then calls GetRoomDateList.
' GetRoomDateList serializes the selected dates and features to XML, runs the availability stored
' procedure for the chosen search mode, and fills the shared data views that panel 2 binds to.
' GetRoomDateList also sets the shared blnSkipPanel2 flag, which MoveNext and MovePrevious read to
' decide whether panel 2 is bypassed. SetLabels applies the configured room, building and group
' terminology to captions.
Imports TELLERA.Common
Imports TELLERA.Configuration
Imports System.ComponentModel
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports TELLERA.Common.Controls
Imports TELLERA.Common.LicenseEnums
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Functions
Imports TELLERA.Common.DataAccess
Imports System.Data.SqlClient

Partial Public Class frmReservationWizard
	Inherits TELLERA.Common.BaseObjects.GenericForm
    ''' <summary>
    ''' Set the first time panel 2 is shown, so the SplitterMoved handler is attached only once for
    ''' the life of the form.
    ''' </summary>
    Private blnSplitterHandlerAdded As Boolean

	''' <summary>
	''' Runs one availability search for the given mode and rebuilds dvwRoomDates and
	''' dvwRoomDatesConflict (plus dvwRoomDatesDates for best fit) from the returned tables. It
	''' clears blnSkipPanel2 and sets it again only for a specific-room search with a single clean
	''' date.
	''' </summary>
	Private Sub GetRoomDateList(ByVal intSearchMethod As SearchMethod)
		Dim dtrRow As DataRow
		Dim strXML As String
		Dim dc As DataAccessComponent
		Dim cmd As SqlParameterCollection
		Dim dteStartTime As DateTime
		Dim dteEndTime As DateTime
		Dim ds As DataSet
		Dim row As DataGridViewRow

		Try
			dteStartTime = timStartTime.TimeSelected
			dteEndTime = timEndTime.TimeSelected
			ds = Nothing

			Cursor = Cursors.WaitCursor
			blnSkipPanel2 = False

			' The dates DataSet is created once and cleared on later searches, so its schema is
			' built only on the first call.
			If dsDates Is Nothing Then
				dsDates = New DataSet("Dates")
				dsDates.Tables.Add("Data")
				' Attribute mapping makes GetXml emit each row as an element with a Date attribute
				' rather than a child element, which is the XML shape passed in @DateList.
				dsDates.Tables("Data").Columns.Add("Date", System.Type.GetType("System.String")).ColumnMapping = System.Data.MappingType.Attribute
			Else
				dsDates.Clear()
			End If

			For Each dteDate As Date In calCalendar.DatesSelected
				dtrRow = dsDates.Tables("Data").NewRow
				' Dates are written as month/day/year without zero padding, for example 3/5/2024
				' for the 5th of March.
				dtrRow("Date") = Month(dteDate) & "/" & Microsoft.VisualBasic.Day(dteDate) & "/" & Year(dteDate)
				dsDates.Tables("Data").Rows.Add(dtrRow)
			Next
			strXML = dsDates.GetXml

			Dim dsFeatures As New DataSet("Features")
			dsFeatures.Tables.Add("Data")
			dsFeatures.Tables("Data").Columns.Add("FeatureID", System.Type.GetType("System.String")).ColumnMapping = System.Data.MappingType.Attribute
			' Only the grid rows the user has selected become features, and column 1 is read as
			' the feature id. With no selection, an empty Features document is sent.
			For Each row In dgvFeatures.SelectedRows
				dtrRow = dsFeatures.Tables("Data").NewRow
				dtrRow("FeatureID") = row.Cells(1).Value
				dsFeatures.Tables("Data").Rows.Add(dtrRow)

			Next
			Dim strFeaturesXML As String = dsFeatures.GetXml

			dc = New DataAccessComponent
			cmd = dc.ParameterCollection

			cmd.Add("@DateList", SqlDbType.NVarChar).Value = strXML
			cmd.Add("@SearchMode", SqlDbType.Int).Value = intSearchMethod
			cmd.Add("@TimeZoneID", SqlDbType.Int).Value = cboTimeZone.CheckValueSelected
			cmd.Add("@StatusID", SqlDbType.Int).Value = cboStatus.CheckValueSelected
			' CInt of a Boolean in VB gives -1 for True and 0 for False, so a checked box sends
			' -1, not 1.
			cmd.Add("@UseRoomSetupTeardown", SqlDbType.Int).Value = CInt(chkDefaultSetupTeardown.Checked)

			' When the room defaults are not used, the setup and teardown amounts widen the
			' reserved window around the event times. With "Hours", a setup of 1.5 and a start of
			' 9:00 give -90 minutes and a reserved start of 7:30. Otherwise the values are taken
			' as minutes.
			If chkDefaultSetupTeardown.Checked = False Then
				If cboSetupTeardown.Text = "Hours" Then

					cmd.Add("@ReservedStartTime", SqlDbType.DateTime).Value = DateAdd(DateInterval.Minute, -1 * (txtSetupHours.Value * 60), dteStartTime)
					cmd.Add("@ReservedEndTime", SqlDbType.DateTime).Value = DateAdd(DateInterval.Minute, txtTeardownHours.Value * 60, dteEndTime)
				Else
					cmd.Add("@ReservedStartTime", SqlDbType.DateTime).Value = DateAdd(DateInterval.Minute, -1 * txtSetupHours.Value, dteStartTime)
					cmd.Add("@ReservedEndTime", SqlDbType.DateTime).Value = DateAdd(DateInterval.Minute, txtTeardownHours.Value, dteEndTime)

				End If

			Else
				cmd.Add("@ReservedStartTime", SqlDbType.DateTime).Value = dteStartTime
				cmd.Add("@ReservedEndTime", SqlDbType.DateTime).Value = dteEndTime
			End If
			' Event times are always the unadjusted picker values; only the reserved times include
			' setup and teardown.
			cmd.Add("@EventStartTime", SqlDbType.DateTime).Value = dteStartTime
			cmd.Add("@EventEndTime", SqlDbType.DateTime).Value = dteEndTime

			' A specific-room search sends only @RoomID. Building, type, floor, setup, capacity,
			' features, user and room-count filters are added only for the other modes.
			If rdoSpecificRoom.Checked = True Then
				cmd.Add("@RoomID", SqlDbType.Int).Value = intSpecificRoomID
			Else
				cmd.Add("@BuildingID", SqlDbType.Int).Value = cboBuilding.SelectedValue
				cmd.Add("@RoomTypeID", SqlDbType.Int).Value = cboRoomType.CheckValueSelected()
				cmd.Add("@FloorID", SqlDbType.Int).Value = cboFloor.CheckValueSelected()
				cmd.Add("@SetupTypeID", SqlDbType.Int).Value = cboSetupType.CheckValueSelected()

				cmd.Add("@SetupCapacity", SqlDbType.Int).Value = txtCapacity.Value
				cmd.Add("@FeatureList", SqlDbType.NVarChar).Value = strFeaturesXML
				cmd.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
				cmd.Add("@NumberOfRooms", SqlDbType.Int).Value = Variables.TELLERAUser.ReservationNumberOfRooms

			End If

			' Each mode calls a different procedure with a different result layout. Standard and
			' specific room return available and conflict tables, while best fit returns
			' available, per-date and conflict tables.
			Select Case intSearchMethod
				Case SearchMethod.Standard
					cmd.Add("@ShowAvailableAllDay", SqlDbType.Bit).Value = Variables.TELLERAUser.ReservationWizardAvailableAllDay
					ds = dc.RetrieveDataset("tellera_RES_Availability_ListRooms", cmd)
					dvwRoomDates = New DataView
					dvwRoomDates.Table = ds.Tables(0)
					' The user's book-sequence preference puts SeqNo ahead of the room name in the
					' sort.
					If Variables.TELLERAUser.ReservationWizardSortRoomsByBookSequence = True Then
						dvwRoomDates.Sort = "SeqNo, Room"
					Else
						dvwRoomDates.Sort = "Room"
					End If
					dvwRoomDatesConflict = New DataView
					dvwRoomDatesConflict.Table = ds.Tables(1)
					If Variables.TELLERAUser.ReservationWizardSortRoomsByBookSequence = True Then
						dvwRoomDatesConflict.Sort = "SeqNo, Room"
					Else
						dvwRoomDatesConflict.Sort = "Room"
					End If
				Case SearchMethod.BestFit
					ds = dc.RetrieveDataset("tellera_RES_Availability_ListRoomDates", cmd)
					dvwRoomDates = New DataView(ds.Tables(0))
					If Variables.TELLERAUser.ReservationWizardSortRoomsByBookSequence = True Then
						' Best fit orders rooms by how many of the requested days they cover, most
						' first, then by building.
						dvwRoomDates.Sort = "[Days Available] DESC, BuildingDescription, SeqNo, Room"
					Else
						dvwRoomDates.Sort = "[Days Available] DESC, BuildingDescription, Room"
					End If
					dvwRoomDatesDates = New DataView(ds.Tables(1))
					dvwRoomDatesConflict = New DataView(ds.Tables(2))
					If Variables.TELLERAUser.ReservationWizardSortRoomsByBookSequence = True Then
						dvwRoomDatesConflict.Sort = "SeqNo, Room"
					Else
						dvwRoomDatesConflict.Sort = "Room"
					End If
					' Called only after all three best-fit views are assigned, since it works from
					' the freshly loaded data.
					GetBestFitDates()
				Case SearchMethod.SpecificRoom
					ds = dc.RetrieveDataset("tellera_RES_Availability_ListDates_SpecificRoom", cmd)
					dvwRoomDates = New DataView
					dvwRoomDates.Table = ds.Tables(0)
					dvwRoomDates.Sort = "Date"
					dvwRoomDatesConflict = New DataView
					dvwRoomDatesConflict.Table = ds.Tables(1)
					dvwRoomDatesConflict.Sort = "Date"
					' Exactly one available date with no conflicts means there is nothing to
					' choose on panel 2, so MoveNext may bypass it.
					If dvwRoomDates.Count = 1 AndAlso dvwRoomDatesConflict.Count = 0 Then
						blnSkipPanel2 = True
					End If
			End Select

			dsFeatures.Dispose()
			dsFeatures = Nothing
			ds.Dispose()
			ds = Nothing

		Catch ex As Exception
			' Errors are reported here, and the cursor reset below still runs because it sits
			' outside the Try.
			ErrorHandler(ex)
		End Try

		Cursor = Cursors.Default
	End Sub

	''' <summary>
	''' Advances the wizard one step. On the last panel it acts as Finish. Painting of the panel
	''' container is suspended during the switch and restored in Finally.
	''' </summary>
	Private Sub MoveNext()

		Dim blnAvailable As Boolean
		Dim blnMoveNext As Boolean = True
		Dim blnBookingFinish As Boolean
		Dim drvStatusType As DataRowView
		Dim sm As SearchMethod
		Dim strErrorMessage As String

		Try

			System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

			mcbWizardTemplate.Enabled = False

			drvStatusType = cboStatus.SelectedItem
			btnNext.Enabled = False

			' On panel 3 or its add-bookings variant, Next performs the final action and returns.
			' blnMoveNext is cleared because redraw was never suspended on this path, so Finally
			' must not re-enable it.
			If pnlWizard3.Visible = True OrElse pnlWizard3AddBookings.Visible = True Then
				btnPrevious.Enabled = False
				btnNext.Enabled = False
				System.Windows.Forms.Application.DoEvents()
				System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

				If pnlWizard3.Visible = True Then
					CreateReservation()
				Else
					AddBookings()
				End If
				blnMoveNext = False
				Exit Sub
			End If


			If blnMoveNext = True Then
				' WM_SETREDRAW with 0 stops the container repainting while several panels change
				' visibility. The Finally block sends 1 and invalidates to show the end state in
				' one repaint.
				SendMessage(pnlWizardBase.Handle, WM_SETREDRAW, 0, 0)

			End If

			' Leaving panel 2, or bypassing it, goes to panel 3 for a new reservation
			' (intExistingReservationID zero) or to the add-bookings panel for an existing one.
			If blnSkipPanel2 = True OrElse pnlWizard2.Visible = True Then
				If intExistingReservationID = 0 Then
					SetPanel3MainData()
					If intWebUserID <> 0 Then
						SetWebTemplate()
					End If
					pnlWizard3.Visible = True
					pnlWizard1.Visible = False

					ActiveControl = txtEventName.AYTTextBox
					If Variables.TELLERASettings.AutoFillGroupFields = True Then
						If cboFirstContact.Enabled = False Then
							cboGroup.SelectedItem = Nothing
						End If
					End If
				Else
					SetPanel3AddBookingsMainData()
					pnlWizard3AddBookings.Visible = True
				End If

				pnlWizard2.Visible = False

				' The Finish caption is also a state marker that later checks in this method
				' compare against.
				btnNext.Text = "&Finish"

				Me.Text = "Reservation Wizard " & strCaptionText
				' Video conferencing is offered only for standard searches, and then only when the
				' license includes it.
				If rdoSpecificRoom.Checked = True OrElse rdoBestFit.Checked = True Then
					chkVideoConference.Checked = False
					chkVideoConference.Visible = False
				Else
					chkVideoConference.Visible = Variables.TELLERASettings.LicenseKeys.Contains(LicenseKey.VideoConference)

				End If

			End If


			' Leaving panel 1: validate, run the search, then show panel 2 or bypass it.
			If (pnlWizard1.Visible = True) Then

				lblAvailableAllDay.Visible = (Variables.TELLERAUser.ReservationWizardAvailableAllDay AndAlso rdoStandard.Checked)
				If txtTempRoomDescription.Enabled AndAlso txtTempRoomDescription.Text.Length > 50 Then
					txtTempRoomDescription.Focus()
					txtTempRoomDescription.SelectAll()
					btnNext.Enabled = True
					' Thrown as an exception so the Catch shows the message. btnNext is re-enabled
					' first because it was disabled at the start.
					Throw New Exception(Variables.TELLERASettings.RoomTitleSingular & " Description must be less than 50 characters.", Variables.TELLERAException)
				End If
				' The future-date question is asked at most once per step. The first date past the
				' configured number of months triggers it; Yes stops further checks, while No
				' cancels the step.
				For Each dteDate As Date In calCalendar.DatesSelected
					If dteDate > GetTodayOffSet.AddMonths(Variables.TELLERASettings.FutureBookingWarning) Then
						If MessageBox.Show("You have requested a Booking Date that is more " & _
						 "than " & Variables.TELLERASettings.FutureBookingWarning & " months greater than today. Is it OK to proceed?", "Future Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then
							btnNext.Enabled = True
							Exit Sub
						Else
							Exit For
						End If
					End If
				Next
				If rdoStandard.Checked = True Then
					GetRoomDateList(SearchMethod.Standard)
				ElseIf rdoBestFit.Checked = True Then
					GetRoomDateList(SearchMethod.BestFit)
				ElseIf rdoSpecificRoom.Checked = True Then
					GetRoomDateList(SearchMethod.SpecificRoom)
					' Host locations are refreshed only for a specific-room search when
					' add-booking settings are present.
					If Not vcAddBookingSettings Is Nothing Then
						SetHostLocations()
					End If
				End If

				tabRoomsAvailable.SelectedTab = tabAvailable
				dgvConflictDetails.DataSource = Nothing


				If blnSkipPanel2 = False Then
					pnlWizard2.Visible = True
					pnlWizard1.Visible = False
					If blnSplitterHandlerAdded = False Then
						blnSplitterHandlerAdded = True
						AddHandler splPanel2.SplitterMoved, AddressOf splPanel2_SplitterMoved
					End If

					' The first time, the current splitter distance is stored in the user
					' settings; after that the stored distance is restored.
					If Variables.TELLERAUser.ReservationWizardPanel2SplitterPosition = Nothing Then
						Variables.TELLERAUser.ReservationWizardPanel2SplitterPosition = splPanel2.SplitterDistance

					Else
						splPanel2.SplitterDistance = Variables.TELLERAUser.ReservationWizardPanel2SplitterPosition

					End If
					SelectControl(dgvAvailable)
				Else
					' When panel 2 is bypassed and Finish is already set, the add-bookings panel
					' is shown. Otherwise blnBookingFinish marks that the step must continue
					' automatically below.
					If btnNext.Text = "&Finish" Then
						SetPanel3AddBookingsMainData()
						pnlWizard3AddBookings.Visible = True
						pnlWizard1.Visible = False
					Else
						blnBookingFinish = True

					End If
				End If
				If btnNext.Text <> "&Finish" Then
					SetListBoxes(True)
				End If

				Me.Text = "Reservation Wizard " & strCaptionText
				If rdoSpecificRoom.Checked = True Then
					btnAddAll.Visible = True
				Else
					btnAddAll.Visible = False
				End If
				' blnAvailable is set when the search returned no available rows, which triggers
				' the "not available" message further down.
				If dgvAvailable.Rows.Count = 0 AndAlso btnNext.Text <> "&Finish" Then
					blnAvailable = True

				End If

			End If

			If blnBookingFinish = False Then
				btnPrevious.Visible = True
				btnReset.Visible = False
			End If

			btnNext.Enabled = ValidatePanel()

			' With nothing available, a bypass is cancelled and panel 2 is shown so the user can
			' adjust, and the message is worded for specific-room or multi-room searches.
			If blnAvailable = True Then
				If blnSkipPanel2 = True Then
					blnSkipPanel2 = False
					blnBookingFinish = False
					pnlWizard2.Visible = True

				End If
				strErrorMessage = String.Empty
				If rdoStandard.Checked = True Then
					sm = SearchMethod.Standard
				ElseIf rdoBestFit.Checked = True Then
					sm = SearchMethod.BestFit
				ElseIf rdoSpecificRoom.Checked = True Then
					sm = SearchMethod.SpecificRoom
				End If

				Select Case sm
					Case SearchMethod.SpecificRoom
						strErrorMessage = "This " & Variables.TELLERASettings.RoomTitleSingular & " is not available for the dates and times specified."
					Case SearchMethod.BestFit, SearchMethod.Standard
						strErrorMessage = "No " & Variables.TELLERASettings.RoomTitlePlural & " available for the dates and times specified."
				End Select
				MessageBox.Show(strErrorMessage, "Availability", MessageBoxButtons.OK, MessageBoxIcon.Information)
			Else
				' For a bypassed specific-room search, the single date is moved via
				' MoveDatesSpecificRoom and MoveNext runs again. On that call blnSkipPanel2 is
				' still set, so the block near the top moves on to panel 3.
				If blnBookingFinish = True Then
					MoveDatesSpecificRoom(ListAction.Remove)
					MoveNext()
				Else
					If rdoSpecificRoom.Checked = True Then
						If dgvConflict.Rows.Count > 0 Then
							If pnlWizard2.Visible = True Then
								MessageBox.Show("One or more dates are not available.", "Availability", MessageBoxButtons.OK, MessageBoxIcon.Information)
							End If
						End If
					End If
				End If
			End If
		Catch ex As Exception
			ErrorHandler(ex)

		Finally
			System.Windows.Forms.Cursor.Current = Cursors.Default
			' Redraw is restored only when it was suspended, even if an exception occurred.
			If blnMoveNext = True Then
				SendMessage(pnlWizardBase.Handle, WM_SETREDRAW, 1, 0)
				pnlWizardBase.Invalidate(True)
			End If
		End Try

	End Sub

	''' <summary>
	''' Steps back one panel. If panel 2 was bypassed, panel 3 returns straight to panel 1, because
	''' the first block hides panel 3 before the second check runs.
	''' </summary>
	Private Sub MovePrevious()

		Dim drvStatusType As DataRowView

		Try
			drvStatusType = cboStatus.SelectedItem


			If blnSkipPanel2 = True OrElse pnlWizard2.Visible = True Then


				pnlWizard1.Visible = True
				mcbWizardTemplate.Enabled = True
				pnlWizard2.Visible = False
				pnlWizard3.Visible = False
				pnlWizard3AddBookings.Visible = False
				btnPrevious.Visible = False
				btnReset.Visible = True

				Me.Text = "Reservation Wizard " & strCaptionText
				blnSkipPanel2 = False
			End If

			' Only reached with panel 3 still visible when panel 2 was not bypassed, which returns
			' the user to panel 2.
			If pnlWizard3.Visible = True OrElse pnlWizard3AddBookings.Visible = True Then

				pnlWizard2.Visible = True
				pnlWizard3.Visible = False
				pnlWizard3AddBookings.Visible = False
				Me.Text = "Reservation Wizard " & strCaptionText
			End If

			' Going back always leaves a non-final panel, so the caption returns to Next and the
			' button state is recomputed.
			btnNext.Text = "&Next >"
			btnNext.Enabled = ValidatePanel()

		Catch ex As Exception
			ErrorHandler(ex)
		End Try

	End Sub

	''' <summary>
	''' Replaces fixed captions with the configured singular and plural terms for rooms, buildings,
	''' groups and other fields.
	''' </summary>
	Private Sub SetLabels()

		mnuNumberOfRooms.Text = "Max. Number Of " & Variables.TELLERASettings.RoomTitlePlural & " To Search"
		lblBuilding.Text = Variables.TELLERASettings.BuildingTitleSingular & ":"
		lblRoom.Text = Variables.TELLERASettings.RoomTitleSingular & ":"
		lblRoomSpecifications.Text = Variables.TELLERASettings.RoomTitleSingular & " Specifications:"

		rdoSpecificRoom.Text = "Specific " & Variables.TELLERASettings.RoomTitleSingular
		mnuSortRoomsBySequence.Text = "Sort " & Variables.TELLERASettings.RoomTitlePlural & " By Book Sequence"

		lblLegend.Font = Variables.ExceedsBuildingHoursFont
		lblLegend.ForeColor = Variables.ExceedsBuildingHoursColor
		lblLegend.Text = "Exceeds " & Variables.TELLERASettings.BuildingTitleSingular & " Hours"

		btnBuildingHours.Text = Variables.TELLERASettings.BuildingTitleSingular & " Hours"
		btnRoomInfo.Text = Variables.TELLERASettings.RoomTitleSingular & " Info"


		lblGroupContact.Text = Variables.TELLERASettings.GroupTitleSingular & "/Contacts"
		lblGroup.Text = Variables.TELLERASettings.GroupTitleSingular & ":"
		lblFirstContact.Text = Variables.TELLERASettings.FirstContactTitle & ":"
		lblSecondContact.Text = Variables.TELLERASettings.SecondContactTitle & ":"


		pnlSetup.Text = Variables.TELLERASettings.RoomTitleSingular & " Setup"


		lblBillingReference.Text = Variables.TELLERASettings.BillingReferenceTitleSingular & ":"
		lblPONumber.Text = Variables.TELLERASettings.PONumberTitle & ":"
		lblSalesCategory.Text = Variables.TELLERASettings.SalesCategoryTitleSingular & ":"
		tabSetup.Text = Variables.TELLERASettings.RoomTitleSingular & " Setup"
		lblPaymentType.Text = Variables.TELLERASettings.PaymentTypeTitleSingular & ":"
		lblEventCoordinator.Text = Variables.TELLERASettings.EventCoordinatorTitle & ":"

		lblSalesperson.Text = Variables.TELLERASettings.SalespersonTitle & ":"

		lcbPhoneLabel.DataSource = LocalList.PhoneFaxLabels
		lcbFaxLabel.DataSource = LocalList.PhoneFaxLabels

		lcbAltPhoneLabel.DataSource = LocalList.PhoneFaxLabels
		lcbAltFaxLabel.DataSource = LocalList.PhoneFaxLabels

		' The primary phone and fax labels get the defaults only when no group id is set;
		' otherwise their current text is left unchanged.
		If intGroupID = 0 Then
			lcbPhoneLabel.LabelText = Variables.TELLERASettings.DefaultPhone1Label
			lcbFaxLabel.LabelText = Variables.TELLERASettings.DefaultPhone2Label
		End If

		lcbAltPhoneLabel.LabelText = Variables.TELLERASettings.DefaultPhone1Label
		lcbAltFaxLabel.LabelText = Variables.TELLERASettings.DefaultPhone2Label

		btnGroupInfo.Text = Variables.TELLERASettings.GroupTitleSingular & " &Info"


		lblAddBookingsRoomSetup.Text = Variables.TELLERASettings.RoomTitleSingular & " Setup"

	End Sub


	''' <summary>
	''' Parameterless overload that calls SetListBoxes with False.
	''' </summary>
	Private Sub SetListBoxes()
		SetListBoxes(False)
	End Sub

End Class
