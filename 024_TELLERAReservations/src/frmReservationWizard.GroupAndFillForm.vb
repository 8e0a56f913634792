' Prepares the reservation wizard for a chosen group and then lays out and pre-fills its first
' step. The constructor copies the group's name, phone, fax, email, billing, coordinator, sales
' and payment values into fields and combos. It picks the first contact, clears the second
' contact, and copies the group's user defined field values into the UDF grid. FillForm sets the
' layout from license keys and the user's saved options, then wires change handlers. It pre-fills
' dates, times and room from lblBooking or objWebRequest when either is set, or applies the user's
' default search method when neither is. It reads fields such as intGroupID, intWizardTemplateID,
' lblBooking, objWebRequest and vcAddBookingSettings.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Functions
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Configuration
Imports TELLERA.Reports

Partial Public Class frmReservationWizard
    Inherits GenericForm


	#Region " Private Variables "

	#Region " Member Fields For Group Information "

	#End Region

    ' Single Vars

	#End Region

	#Region " Constructors "
    Public Sub New(ByVal objGroup As Group, ByVal intContactID As Integer, ByVal intWizardTemplate As Integer)
		MyBase.New()
		InitializeComponent()
        SetPanel3MainData()
		intGroupID = objGroup.ID
		' A contact ID of 0 means none was passed, so the group's own contact is used; only the
		' local ByVal copy changes, and it is then stored below as the first contact.
		If intContactID = 0 Then
			intContactID = objGroup.ContactID
		End If
		intWizardTemplateID = intWizardTemplate

		#Region " Populate Group Information "
		strGroupName = objGroup.GroupName
		strGroupPhone = objGroup.Phone
		strGroupFax = objGroup.Fax
		strGroupEmailAddress = objGroup.EmailAddress
		strGroupPhoneLabel = objGroup.PhoneLabel
		strGroupFaxLabel = objGroup.FaxLabel
		#End Region

		blnContactRequired = objGroup.DefineContacts

		chkVIPEvent.Checked = objGroup.VIP

		' With AutoFillGroupFields on, the group combo is bound to a one-row view holding only
		' this group, so it can show nothing else; otherwise the name goes into the plain text
		' box.
		If TELLERASettings.AutoFillGroupFields = True Then
			cboGroup.DataSource = CreateDataView(intGroupID, strGroupName)
			cboGroup.SelectedValue = intGroupID
		Else
			txtGroup.Text = objGroup.GroupName
		End If

		#Region " Fill Group Information "
		cboRatePlan.SelectNothingFlag = False
		cboRatePlan.SelectedValue = objGroup.RatePlanID
		txtBillingReference.Text = objGroup.BillingReference

		If objGroup.EventCoordID = 0 AndAlso TELLERASettings.DefaultEventCoordinator _
		  AndAlso TELLERAUser.EventCoordinator Then
			' When the default coordinator option is on, the selection change
			' has happened before checking objGroup.EventCoordID = 0, so set it here
			cboEventCoordinator.SelectedValue = TELLERAUser.ID
		Else
			cboEventCoordinator.SelectedValue = objGroup.EventCoordID
		End If

		cboSalesCategory.SelectedValue = objGroup.SalesCategoryID

		cboSalesPerson.SelectedValue = objGroup.SalesRepID

		cboPaymentType.SelectedValue = objGroup.PayTypeID

		txtProximityCode.Text = objGroup.ProximityCode
		#End Region

		#Region " Fill First Contact Information "
		' Contact data is loaded before the selection is set. If the ID is not found in the list,
		' CheckValueSelected reports EMSIDNothing, and both the local ID and the combo drop back
		' to -1, meaning no contact.
		GetContactData(intContactID)
		cboFirstContact.SelectedValue = intContactID
		If cboFirstContact.CheckValueSelected() = Constants.EMSIDNothing Then
			intContactID = -1
			cboFirstContact.SelectedValue = -1
		End If

		cboFirstContact.Enabled = True
		lblFirstContact.Enabled = True

		' The new-contact button follows the user's ClientNew security right, while the contact
		' combo itself is always enabled.
		btnNewContact.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.ClientNew)
		SetFirstContact()
		#End Region

		#Region " Initialize Second Contact Information "
		' The second contact starts unselected (-1) with blank temporary name, phone, fax and
		' email. Its temporary and info controls stay disabled here.
		cboSecondContact.SelectedValue = -1
		cboSecondContact.Enabled = True
		lblSecondContact.Enabled = True

		txtSecondContactTemp.Text = String.Empty
		txtSecondContactPhone.Text = String.Empty
		txtSecondContactFax.Text = String.Empty
		txtSecondContactEmail.Text = String.Empty

		lblSecondContactTemp.Enabled = False
		txtSecondContactTemp.Enabled = False
		pnlSecondContactInfo.Enabled = False
		#End Region

		' The group name in brackets is appended to the existing caption, so a title "Reservation
		' Wizard" for group "Board" becomes "Reservation Wizard (Board)"; strCaptionText keeps the
		' suffix.
		strCaptionText = " (" & objGroup.GroupName & ")"
        Me.Text = Me.Text & strCaptionText

		' This only ever turns the hoteling flag on; if the license key is missing, the field
		' keeps whatever value it already had.
		If TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.eHotelValue) = True Then
			blnLoadHotelingValues = True
		End If

		#Region " Fill Web User Information "
		If TELLERASettings.LinkWebUsersToGroups = True Then GetGroupWebUser()
		#End Region

		' Takes the group's user defined fields, keeps rows whose ParentTypeID equals the
		' EventCoordinator enum value, and copies Value and ActualValue into the grid row whose ID
		' matches the row's UDFTypeID. Rows without a match are skipped.
		Dim dv As DataView = LocalList.UserDefinedFields(ParentType.ParentUDF, intGroupID, False)
		dv.RowFilter = "ParentTypeID = " & CInt(ParentType.EventCoordinator)
		If dv.Count > 0 Then
			For Each drv As DataRowView In dv
				For Each dgvRow As DataGridViewRow In dgvUDFs.Rows
					If dgvRow.Cells("ID").Value = drv("UDFTypeID") Then
						dgvRow.Cells("Value").Value = drv("Value")
						dgvRow.Cells("ActualValue").Value = drv("ActualValue")
					End If
				Next ' dgvRow
			Next ' drv
		End If
		' Marks every row of the UDF table as unchanged, so the values just copied in count as the
		' starting state rather than as edits.
		dvwUDFs.Table.AcceptChanges()
		dv.Dispose() : dv = Nothing

		' Required-field marking for user defined fields 1 to 5 and the group fields runs after
		' all values are set; fields 11 to 20 are marked later in FillForm.
		SetRequiredField(ReservationRequiredFields.UserDefinedField1)
		SetRequiredField(ReservationRequiredFields.UserDefinedField2)
		SetRequiredField(ReservationRequiredFields.UserDefinedField3)
		SetRequiredField(ReservationRequiredFields.UserDefinedField4)
		SetRequiredField(ReservationRequiredFields.UserDefinedField5)

		SetRequiredField(ReservationRequiredFields.[PricingPlan])
		SetRequiredField(ReservationRequiredFields.PaymentType)
		SetRequiredField(ReservationRequiredFields.EventCoordinator)
		SetRequiredField(ReservationRequiredFields.SalesPerson)
		SetRequiredField(ReservationRequiredFields.BillingReference)

		SetRequiredField(ReservationRequiredFields.FirstContact)
		SetRequiredField(ReservationRequiredFields.SecondContact)
		SetRequiredField(ReservationRequiredFields.EventName)
		SetRequiredField(ReservationRequiredFields.SetupType)
		SetRequiredField(ReservationRequiredFields.SalesCategory)

		' Runs last, once the group ID and all group values are in place.
		EnableGroupInfoButton()
	End Sub

		' this method creates a typical data view to bind to cbo
	Private Function CreateDataView(groupId As Integer, groupName As String) As DataView
		' Builds an in-memory table with an Int32 ID column and a String Description column and
		' one row. For example, (42, "Board") gives a view with the single row ID 42, Description
		' "Board", suitable as a combo DataSource.
		Dim dView As DataView = New DataView()
		dView.Table = New DataTable("dataTable")

		dView.Table.Columns.Add(New DataColumn("ID",System.Type.GetType("System.Int32")))
        dView.Table.Columns.Add(New DataColumn("Description",System.Type.GetType("System.String")))

		Dim dr As DataRow = dView.Table.NewRow
		dr("ID") = groupId
		dr("Description") = groupName
		dView.Table.Rows.Add(dr)

		CreateDataView = dView
	End function

	#End Region

	#Region " Fill Form "
	''' <summary>
	''' Any exception is passed to ErrorHandler, and the Finally block always restores the default
	''' cursor, so a failure part way leaves the form partly filled.
	''' </summary>
	Private Sub FillForm()
		Try
			' With the Calendaring license the calendaring panel shows and both tabs start at y
			' 60. Without it the panel hides, the tabs move up to y 2 (58 pixels higher) and each
			' grows 57 pixels taller to take the freed space.
			If TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Calendaring) = True Then
				pnlCalendaring.Visible = True
				tabDates.Location = New System.Drawing.Point(5, 60)
				tabRooms.Location = New System.Drawing.Point(tabRooms.Location.X, 60)
			Else
				pnlCalendaring.Visible = False
				tabDates.Location = New System.Drawing.Point(5, 2)
				tabRooms.Location = New System.Drawing.Point(tabRooms.Location.X, 2)
				tabDates.Size = New System.Drawing.Size(tabDates.Size.Width, tabDates.Size.Height + 57)
				tabRooms.Size = New System.Drawing.Size(tabRooms.Size.Width, tabRooms.Size.Height + 57)
			End If

			Cursor.Current = Cursors.WaitCursor

			Me.mnuOptions.ContextMenu = Me.ctxOptions
            ' Maps the user's saved room limit to the menu ticks, with 0 meaning Unlimited; any
            ' other value leaves the ticks as designed.
            Select Case TELLERAUser.ReservationNumberOfRooms
                Case 0 : mnu1000.Checked = False : mnu2500.Checked = False : mnu5000.Checked = False : mnuUnlimited.Checked = True
                Case 1000 : mnu1000.Checked = True : mnu2500.Checked = False : mnu5000.Checked = False : mnuUnlimited.Checked = False
                Case 2500 : mnu1000.Checked = False : mnu2500.Checked = True : mnu5000.Checked = False : mnuUnlimited.Checked = False
                Case 5000 : mnu1000.Checked = False : mnu2500.Checked = False : mnu5000.Checked = True : mnuUnlimited.Checked = False
            End Select

            mnuShowAvailableAllDay.Checked = TELLERAUser.ReservationWizardAvailableAllDay
            mnuSortRoomsBySequence.Checked = TELLERAUser.ReservationWizardSortRoomsByBookSequence

			' A web user limit of zero or less removes the virtual tab entirely.
			If TELLERASettings.WebUserLimit <= 0 Then
                tabPanel3.TabPages.Remove(Me.tabVirtual)
            End If

            SetVideoConferenceTab()

            ' Group comments removed
            tabPanel3.TabPages.Remove(Me.tabComment)

            MyBase.AddSpellCheckControls(txtEventName, txtAddBookingsEventName)

            tabPanel3.SelectedTab = Me.tabSetup
			pnlWizard1.Visible = False

            Me.SetCalendarButtons()

            ' Default setup and teardown starts checked, so the manual hours and combo are
            ' disabled. The handler is attached only after Checked is set, so this first
            ' assignment does not fire chkDefaultSetupTeardown_CheckedChanged.
            chkDefaultSetupTeardown.Checked = True
            txtSetupHours.Enabled = False
            txtTeardownHours.Enabled = False
            cboSetupTeardown.Enabled = False
            AddHandler chkDefaultSetupTeardown.CheckedChanged, AddressOf chkDefaultSetupTeardown_CheckedChanged

            txtCapacity.Value = 0
            txtCapacity.Enabled = False

            SetLabels()
			SetPanel1Data()
			SetDefaults()

			' ControlChanged is wired only after SetLabels, SetPanel1Data and SetDefaults have
			' run, so their initial values do not raise it; later edits to these controls do.
			AddHandler Me.cboTimeZone.TextChanged, AddressOf ControlChanged
			AddHandler Me.cboTimeZone.SelectionChangeCommitted, AddressOf ControlChanged
			AddHandler Me.cboTimeZone.Leave, AddressOf ControlChanged

			AddHandler Me.txtSetupHours.TextChanged, AddressOf ControlChanged
			AddHandler Me.txtTeardownHours.TextChanged, AddressOf ControlChanged

			AddHandler Me.rdoStandard.CheckedChanged, AddressOf ControlChanged
			AddHandler Me.rdoBestFit.CheckedChanged, AddressOf ControlChanged
			AddHandler Me.rdoSpecificRoom.CheckedChanged, AddressOf ControlChanged

			AddHandler Me.cboBuilding.TextChanged, AddressOf ControlChanged
			AddHandler Me.cboBuilding.Updated, AddressOf ControlChanged
			AddHandler Me.cboBuilding.Leave, AddressOf ControlChanged

			AddHandler txtTempRoomDescription.TextChanged, AddressOf ControlChanged

			AddHandler Me.cboRoomType.TextChanged, AddressOf ControlChanged
			AddHandler Me.cboRoomType.SelectionChangeCommitted, AddressOf ControlChanged
			AddHandler Me.cboRoomType.Leave, AddressOf ControlChanged

			AddHandler Me.cboFloor.TextChanged, AddressOf ControlChanged
			AddHandler Me.cboFloor.SelectionChangeCommitted, AddressOf ControlChanged
			AddHandler Me.cboFloor.Leave, AddressOf ControlChanged

			AddHandler Me.cboSetupType.TextChanged, AddressOf ControlChanged
			AddHandler Me.cboSetupType.SelectionChangeCommitted, AddressOf ControlChanged
			AddHandler Me.cboSetupType.Leave, AddressOf ControlChanged

			AddHandler Me.txtCapacity.TextChanged, AddressOf ControlChanged

			AddHandler Me.cboStatus.TextChanged, AddressOf ControlChanged
			AddHandler Me.cboStatus.SelectionChangeCommitted, AddressOf ControlChanged
			AddHandler Me.cboStatus.Leave, AddressOf ControlChanged

			AddHandler cboSetupTeardown.TextChanged, AddressOf ControlChanged
			AddHandler cboSetupTeardown.SelectionChangeCommitted, AddressOf ControlChanged
			AddHandler cboSetupTeardown.Leave, AddressOf ControlChanged

			dgvAvailable.DateFormat = TELLERAUser.FormatDateShortPlusDay
			dgvSelected.DateFormat = TELLERAUser.FormatDateShort
			dgvConflict.DateFormat = TELLERAUser.FormatDateShortPlusDay
			dgvSelectedDates.DateFormat = TELLERAUser.FormatDateShortPlusDay

			dgvConflictDetails.DateFormat = TELLERAUser.FormatDateShortPlusDay
			dgvConflictDetails.TimeFormat = TELLERAUser.FormatTime

			pnlWizard1.Visible = True
			pnlWizard2.Visible = False
			pnlWizard3.Visible = False
			pnlWizard3AddBookings.Visible = False

			' When opened from a booking label, the wizard locks onto that room: specific-room
			' search, the room's building with the building panel disabled, the booking's date and
			' times, and read-only room specifications.
			If Not lblBooking Is Nothing Then
                If lblBooking.RoomLabel.Alert <> String.Empty Then
                    MessageBox.Show(lblBooking.RoomLabel.Alert,TELLERASettings.RoomTitleSingular & " Alert",MessageBoxButtons.OK,MessageBoxIcon.Information)
                End If
                rdoSpecificRoom.Checked = True

                ' An ERI room forces the Exchange calendar option and disables the standard one.
                If lblBooking.RoomLabel.IsERIRoom Then
					rdoCalendarExchange.Checked = True
                    rdoCalendarStandard.Enabled = False
				End If

				intSpecificRoomID = lblBooking.RoomID
                intSpecificRoomType = lblBooking.RoomLabel.RoomType

				cboBuilding.SelectedValue = lblBooking.RoomLabel.BuildingID
                pnlBuilding.Enabled = False

                calCalendar.AddDate(lblBooking.StartDateTime)
                calCalendar.GoToDate(lblBooking.StartDateTime)
                timStartTime.TimeSelected = lblBooking.StartDateTime
                timEndTime.TimeSelected = lblBooking.EndDateTime

                SetRooms(False)
                SetDatesTimeZones()

                ' Doubled ampersands are turned back into single ones, since label text doubles
                ' "&" to avoid it being read as a mnemonic.
                txtRoomDescription.Text = Trim(lblBooking.Room.Replace("&&", "&"))

                SetTemporaryRoom()

                pnlRoomSpecifications.Enabled = False
            End If

            ' A web request supplies every date, the times, the event details and the building. A
            ' RoomID of -1 means no specific room, which selects standard search and leaves room
            ' specifications editable.
            If Not objWebRequest Is Nothing Then
                For Each drv As DataRowView In objWebRequest.Dates
                    calCalendar.AddDate(CDate(drv("Date")))
                Next drv

                timStartTime.TimeSelected = objWebRequest.StartTime
                timEndTime.TimeSelected = objWebRequest.EndTime

                txtEventName.Text = objWebRequest.EventName

                cboEventType.SelectedValue = objWebRequest.EventTypeID
                cboRoomSetupType.SelectedValue = objWebRequest.SetupTypeID
                txtSetupCount.Value = objWebRequest.SetupCount

                ' The event type becomes required-checked only here, after the request has filled
                ' it.
                SetRequiredField(ReservationRequiredFields.EventType)

                cboBuilding.BuildingViewType = objWebRequest.BuildingViewType

                If objWebRequest.RoomID = -1 Then
                    Me.rdoStandard.Checked = True
                Else
                    Me.rdoSpecificRoom.Checked = True
                    intSpecificRoomID = objWebRequest.RoomID
                    intSpecificRoomType = objWebRequest.RoomType
                End If

                cboBuilding.SelectedValue = objWebRequest.BuildingID

                SetRooms(False)
                SetDatesTimeZones()
                SetTemporaryRoom()

                If objWebRequest.RoomID <> -1 Then
                    txtRoomDescription.Text = objWebRequest.Room
                End If

                pnlRoomSpecifications.Enabled = objWebRequest.RoomID = -1

                If objWebRequest.WebUserID = -1 Then 'an unassigned user
                    intWebUserID = 0
                    ResetWebUser()
                Else 'an existing helpdesk user or a UAC user
                    intWebUserID = objWebRequest.WebUserID
                    txtWebUser.Text = objWebRequest.WebUser
                End If
            End If

            ' Only when neither a booking label nor a web request is present does the user's saved
            ' search method apply; a method other than Standard or BestFit leaves the radio
            ' buttons as they are.
            If lblBooking Is Nothing AndAlso objWebRequest Is Nothing Then
                Select Case TELLERAUser.ReservationWizardSearchMethod
                    Case SearchMethod.Standard
                        rdoStandard.Checked = True

                    Case SearchMethod.BestFit
                        rdoBestFit.Checked = True
                End Select

                SetSearchMethod()
            End If

			SetRequiredField(ReservationRequiredFields.UserDefinedField16)
			SetRequiredField(ReservationRequiredFields.UserDefinedField17)
			SetRequiredField(ReservationRequiredFields.UserDefinedField18)
			SetRequiredField(ReservationRequiredFields.UserDefinedField19)
			SetRequiredField(ReservationRequiredFields.UserDefinedField20)

			SetRequiredField(ReservationRequiredFields.UserDefinedField11)
			SetRequiredField(ReservationRequiredFields.UserDefinedField12)
			SetRequiredField(ReservationRequiredFields.UserDefinedField13)
			SetRequiredField(ReservationRequiredFields.UserDefinedField14)
			SetRequiredField(ReservationRequiredFields.UserDefinedField15)

			' Next is enabled only if panel validation passes, which runs after every required
			' field above has been marked.
			btnNext.Enabled = ValidatePanel(True)

			' This handler is attached only now, so the earlier programmatic Checked changes on
			' the specific-room button did not fire rdoSpecificRoom_CheckedChanged.
			AddHandler rdoSpecificRoom.CheckedChanged, New EventHandler(AddressOf rdoSpecificRoom_CheckedChanged)


			' Without the WizardTemplates license the template picker is hidden and set to 0. With
			' it, the stored template is selected, and it is applied only when its ID is not 0.
			If TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.WizardTemplates) = False Then
				lblWizardTemplate.Visible = False
				mcbWizardTemplate.Visible = False
				mcbWizardTemplate.SelectedValue = 0
			Else
				mcbWizardTemplate.SelectedValue = intWizardTemplateID

				If intWizardTemplateID <> 0 Then
					SetWizardTemplate(True)
				End If

			End If

            If Not vcAddBookingSettings Is Nothing Then 'meaning FromAddVcBooking command was passed and we're in VC add booking mode
                cboBuilding.BuildingViewType = BuildingViewType.Regular
                cboBuilding.SelectedValue = vcAddBookingSettings.BuildingID

                ' Rooms are loaded for the VC booking's building before SetVCTimes runs.
                SetRooms()
                SetVCTimes()
            End If

            ' Set only when the whole method finishes; an exception skips this line and leaves the
            ' flag as it was.
            blnCalendarInitialized = True
        Catch ex As Exception
            ErrorHandler(ex)
		Finally
			Cursor.Current = Cursors.Default
		End Try
	End Sub
	#End Region

End Class
