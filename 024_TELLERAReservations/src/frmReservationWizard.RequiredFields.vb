' Keeps the reservation wizard's required-field markers and add-bookings checks in step with a
' configurable list of required fields. FieldIsRequired looks a field up in the settings'
' required-fields view. SetRequiredField uses it to show or hide each field's marker picture from
' the control's current selection, and the NoRequired value refreshes every marker in one pass.
' ValidateFieldsAddBookings runs the checks for the add-bookings page, gathers messages in an
' ErrorList and shows them before returning False. ResetWebUser and SetWebTemplate clear or reload
' the web template list for the chosen web user, then refresh the matching markers, so they read
' the room choice and web user ID as they stand.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Export.Pdf
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.XtraRichEdit.Layout
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Controls.CheckComboBox
Imports TELLERA.Common.Globals
Imports TELLERA.Common.List
Imports ReservationRequiredFields = TELLERA.Common.Constants.ReservationRequiredFields
Imports TELLERA.Common.Data.ReservationsData
Imports TELLERA.Outlook
Imports TELLERA.Utilities
Imports TELLERA.Common
Imports TELLERA.Common.DataAccess
Imports TELLERA.AppFacadeTranslator
Imports TELLERA.QueryRequestDtos.v1.Common
Imports TELLERA.QueryRequestDtos.v1.Configuration
Imports TELLERA.ServiceDataContracts.v1.Configuration


Partial Public Class frmReservationWizard
    Inherits GenericForm
    ' The selection values the required-field markers test: nothing picked in the box, the
    ' (none) and default rows of the lists, the (none) contact row, and an ID not yet set.
    Private Const GlobalDefault As Integer = Constants.EMSIDNothing
    Private Const NoDefault As Integer = Constants.EMSIDNone
    Private Const CurrentDefault As Integer = Constants.EMSIDOther
    ''' <summary>
    ''' Compared against SelectedValue rather than CheckValueSelected, and only for the first
    ''' contact.
    ''' </summary>
    Private Const NoContact As Integer = -1
    ''' <summary>
    ''' The value the room, group and web user ID fields are tested against before one is chosen;
    ''' ResetWebUser writes 0 to the web user ID directly.
    ''' </summary>
    Private Const IDNotSet As Integer = 0

#Region "Validation"
    ''' <summary>
    ''' Returns True when the add-bookings fields pass; otherwise shows the collected warnings and
    ''' returns False. Event name and type are checked only when the booking edit schema names those
    ''' columns. Setup type, setup count and the video conference host are checked from the
    ''' required-fields list and the host panel's visibility.
    ''' </summary>
    Private Function ValidateFieldsAddBookings() As Boolean
        Dim ELTemp As New ErrorList
        Dim DAComponent As New DataAccessComponent
        Dim pcParameters As SqlClient.SqlParameterCollection
        Dim retVal As Boolean
        Dim row As DataRow


        ' Cleared before the checks; each check then passes its column name to SetSelectedField
        ' along with the shared error list.
        strSelectedFieldName = Nothing

        ' set error list to nothing
        ELTemp.ErrorType = ErrorList.Type.Warning

        pcParameters = DAComponent.ParameterCollection
        ' get required fields
        pcParameters.Add("@EditType", SqlDbType.Int).Value = TELLERA.Common.Constants.EditType.Add
        ' The schema for an add edit is read with the placeholder ID -9999; each row of the
        ' returned schema table describes one result column, read through its ColumnName.
        pcParameters.Add("@ID", SqlDbType.Int).Value = -9999

        Dim Criteria As DataTable = DAComponent.GetSchemaTable("tellera_RES_Booking_Edit", pcParameters)

        ' Only the EventName and EventTypeID columns have checks; other columns are passed over.
        For Each row In Criteria.Rows
            Select Case row("ColumnName").ToString
                Case "EventName"
                    ' The name is checked as required and capped at the MaxEventNameLength
                    ' setting.
                    ValidateFieldString(txtAddBookingsEventName.Text, "Event Name", True, Variables.TELLERASettings.MaxEventNameLength, ELTemp)
                    SetSelectedField(ELTemp, CStr(row("ColumnName")))
                Case "EventTypeID"

                    ValidateFieldComboBox(CInt(cboAddBookingsEventType.CheckValueSelected), "Event Type", ELTemp)
                    SetSelectedField(ELTemp, CStr(row("ColumnName")))
            End Select
        Next


        Dim dvRequiredFields As DataView = Variables.TELLERASettings.ReservationWizardRequiredFields
        ' The filter narrows the required-fields view to one ID, so Count tells whether that field
        ' is on the list.
        dvRequiredFields.RowFilter = "ID = " & ReservationRequiredFields.SetupType

        ' Setup type not on the list: only the general combo box check runs here. When it is
        ' listed, the loop below applies its own test instead.
        If dvRequiredFields.Count = 0 Then
            ValidateFieldComboBox(CInt(cboAddBookingsSetupType.CheckValueSelected), "Setup Type", ELTemp)
            SetSelectedField(ELTemp, "SetupTypeID")
        End If

        dvRequiredFields.RowFilter = "ID = " & ReservationRequiredFields.SetupCount
        If dvRequiredFields.Count = 0 Then
            ' Not required: the count goes to ValidateFieldNumber with a lower bound of 0, against
            ' 1 in the required branch below.
            ValidateFieldNumber(txtAddBookingsSetupCount.Value, "Setup Count", 0, 999999, ELTemp)
            SetSelectedField(ELTemp, "SetupCount")
        End If

        ' The filter is cleared so the loop visits every listed field; without this it would see
        ' only the SetupCount row left by the previous filter.
        dvRequiredFields.RowFilter = String.Empty

        For Each req As DataRowView In dvRequiredFields
            ' Only listed SetupType and SetupCount rows lead to checks here; other IDs fall
            ' through.
            Dim intRequiredField As ReservationRequiredFields = CType(req("ID"), ReservationRequiredFields)
            Select Case intRequiredField
                Case ReservationRequiredFields.SetupType
                    ' Nothing picked goes through the general combo check; a selection of 0 or -10
                    ' adds its own message and marks SetupTypeID.
                    If cboAddBookingsSetupType.CheckValueSelected = Constants.EMSIDNothing Then
                        ValidateFieldComboBox(CInt(cboAddBookingsSetupType.CheckValueSelected), "Setup Type", ELTemp)
                    ElseIf cboAddBookingsSetupType.CheckValueSelected = 0 OrElse cboAddBookingsSetupType.CheckValueSelected = -10 Then
                        ELTemp.Add("Setup Type is required.")
                        SetSelectedField(ELTemp, "SetupTypeID")
                    End If
                Case ReservationRequiredFields.SetupCount
                    ' Example: a count of 1000000 goes to ValidateFieldNumber with the range 1 to
                    ' 999999. A count of 0 adds the greater-than-0 message directly, and any value
                    ' from 1 to 999999 adds nothing.
                    If txtAddBookingsSetupCount.Value > 999999 Then
                        ValidateFieldNumber(txtAddBookingsSetupCount.Value, "Setup Count", 1, 999999, ELTemp)
                    ElseIf txtAddBookingsSetupCount.Value = 0 Then
                        ELTemp.Add("Setup Count must be greater than 0.")
                        SetSelectedField(ELTemp, "SetupCount")

                    End If
            End Select
        Next


        ' The host location is checked only while the video conference host panel shows; a
        ' selection of 0 also adds a separate required message.
        If pnlVCHost.Visible Then
            ValidateFieldComboBox(CInt(cboAddBookingsVCHost.CheckValueSelected), "Host Location", ELTemp)
            If cboAddBookingsVCHost.CheckValueSelected = 0 Then
                ELTemp.Add("Host Location is required.")
            End If
        End If


        ' The ErrorList gathers the messages of every check above before any is shown, so all
        ' problems appear together.
        If ELTemp.ErrorsExist Then
            ELTemp.Show()
            retVal = False
        Else
            ELTemp = Nothing
            row = Nothing

            retVal = True
        End If

        Return retVal

    End Function

    ''' <summary>
    ''' Filters the required-fields view to the given ID and returns True when a row matches. The
    ''' filter is not cleared afterwards, so code reading the same view later must set its own
    ''' RowFilter, as ValidateFieldsAddBookings does. If an error reaches ErrorHandler, the function
    ''' ends without Return and yields False.
    ''' </summary>
    Private Function FieldIsRequired(ByVal intField As ReservationRequiredFields) As Boolean
        Try
            Dim retVal As Boolean
            Dim dv As DataView = Variables.TELLERASettings.ReservationWizardRequiredFields
            dv.RowFilter = "ID = " & CType(intField, Integer)
            If dv.Count <> 0 Then
                retVal = True
            End If

            Return retVal
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Function

    ''' <summary>
    ''' Hides a required marker outright, without testing the field. Only WebUser is handled, and
    ''' any other value raises an exception that goes straight to ErrorHandler.
    ''' </summary>
    Private Sub RemoveRequiredField(ByVal intField As ReservationRequiredFields)
        Try
            Select Case intField
                Case ReservationRequiredFields.WebUser
                    picWebUser.Visible = False
                Case Else
                    Throw New Exception("RemoveRequiredField has not been implemented for that ReservationRequiredFields type")
            End Select
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows or hides the marker picture beside one field from the control's current state. Most
    ''' list fields show the marker when nothing is picked at all, or when the (none) row is picked
    ''' and FieldIsRequired lists the field. Text fields test for an empty string and number fields
    ''' for 0. Values without a case leave every marker unchanged.
    ''' </summary>
    Private Sub SetRequiredField(ByVal intField As ReservationRequiredFields)
        Try
            Dim dv As DataView
            Select Case intField
                Case ReservationRequiredFields.SpecificRoom
                    ' Shown only in specific-room mode while no room ID has been chosen.
                    picSpecificRoom.Visible = rdoSpecificRoom.Checked AndAlso intSpecificRoomID = IDNotSet

                Case ReservationRequiredFields.Dates
                    picDates.Visible = dgvSelectedDates.Rows.Count = 0

                Case ReservationRequiredFields.StartTime
                    ' Both DateTime.MinValue and midnight on 1 January 1900 count as no time
                    ' picked.
                    picStartTime.Visible = timStartTime.TimeSelected = DateTime.MinValue OrElse timStartTime.TimeSelected = New DateTime(1900, 1, 1)

                Case ReservationRequiredFields.EndTime
                    picEndTime.Visible = timEndTime.TimeSelected = DateTime.MinValue OrElse timEndTime.TimeSelected = New DateTime(1900, 1, 1)

                Case ReservationRequiredFields.[TimeZoneID]
                    ' A hidden time zone box never shows its marker.
                    picTimeZone.Visible = cboTimeZone.Visible AndAlso cboTimeZone.CheckValueSelected = GlobalDefault

                Case ReservationRequiredFields.TempRoomDescription
                    picTempRoomDescription.Visible = txtTempRoomDescription.Enabled AndAlso txtTempRoomDescription.Text = String.Empty

                Case ReservationRequiredFields.RoomType
                    ' Room type, floor and setup search markers depend on the room specifications
                    ' panel being enabled, and do not consult the required list.
                    picRoomType.Visible = pnlRoomSpecifications.Enabled AndAlso cboRoomType.CheckValueSelected = GlobalDefault

                Case ReservationRequiredFields.Floor
                    picFloor.Visible = pnlRoomSpecifications.Enabled AndAlso cboFloor.CheckValueSelected = GlobalDefault

                Case ReservationRequiredFields.SetupCheck
                    picSetupTypeSearch.Visible = pnlRoomSpecifications.Enabled AndAlso cboSetupType.CheckValueSelected = GlobalDefault

                Case ReservationRequiredFields.Status
                    picStatus.Visible = cboStatus.CheckValueSelected = GlobalDefault

                Case ReservationRequiredFields.ReconfirmDate
                    picReconfirmDate.Visible = calReconfirmDate.Enabled AndAlso calReconfirmDate.DateSelected = DateTime.MinValue

                Case ReservationRequiredFields.EventName
                    picEventName.Visible = txtEventName.Text = String.Empty
                    ' Event name and type drive two markers each, one on the main page and one on
                    ' the add-bookings page.
                    picAddBookingsEventName.Visible = txtAddBookingsEventName.Text = String.Empty

                Case ReservationRequiredFields.EventType

                    ' Example: with EventType on the required list, picking the (none) row shows
                    ' the marker, while picking a real type hides it. With EventType not listed,
                    ' only an empty selection shows it.
                    picEventType.Visible = cboEventType.CheckValueSelected = GlobalDefault OrElse
                                           (cboEventType.SelectedValue = NoDefault AndAlso FieldIsRequired(ReservationRequiredFields.EventType))
                    picAddBookingsEventType.Visible = cboAddBookingsEventType.CheckValueSelected = GlobalDefault OrElse
                                           (cboAddBookingsEventType.SelectedValue = NoDefault AndAlso FieldIsRequired(ReservationRequiredFields.EventType))

                Case ReservationRequiredFields.HostLocation
                    ' The (none) host row matters only when a video conference is set: through the
                    ' check box on the main page, and through a non-null vcAddBookingSettings on
                    ' the add-bookings page.
                    picHostLocation.Visible = cboHostLocation.CheckValueSelected = GlobalDefault OrElse
                                              (cboHostLocation.SelectedValue = NoDefault AndAlso chkVideoConference.Checked)
                    picAddBookingVCHost.Visible = cboAddBookingsVCHost.CheckValueSelected = GlobalDefault OrElse
                                              (cboAddBookingsVCHost.SelectedValue = NoDefault AndAlso Not (vcAddBookingSettings Is Nothing))

                Case ReservationRequiredFields.[ReservationSource]
                    picReservationSource.Visible = cboReservationSource.CheckValueSelected = GlobalDefault OrElse
                                                   (cboReservationSource.SelectedValue = NoDefault AndAlso FieldIsRequired(ReservationRequiredFields.[ReservationSource]))

                Case ReservationRequiredFields.Group
                    ' AndAlso binds tighter than OrElse, so AutoFillGroupFields gates only the
                    ' GlobalDefault test. A NoDefault selection or a group ID equal to IDNotSet
                    ' shows the marker whatever that setting is.
                    picGroup.Visible = (Variables.TELLERASettings.AutoFillGroupFields AndAlso
                                        cboGroup.CheckValueSelected = GlobalDefault OrElse cboGroup.SelectedValue = NoDefault) OrElse
                                       intGroupID = IDNotSet

                Case ReservationRequiredFields.FirstContact
                    ' The first contact marker needs the box visible; the (none) contact row, -1,
                    ' counts only when blnContactRequired is set.
                    picFirstContact.Visible = cboFirstContact.Visible AndAlso
                                              (cboFirstContact.CheckValueSelected = GlobalDefault OrElse
                                               (blnContactRequired AndAlso cboFirstContact.SelectedValue = NoContact))

                Case ReservationRequiredFields.[FirstContactTemp]
                    picFirstContactTemp.Visible = txtFirstContactTemp.Enabled AndAlso
                                                  txtFirstContactTemp.Text = String.Empty

                Case ReservationRequiredFields.FirstContactPhone
                    ' Phone, fax and email markers show only when the box is empty and the field
                    ' is listed.
                    picFirstContactPhone.Visible = txtFirstContactPhone.Text = String.Empty AndAlso FieldIsRequired(ReservationRequiredFields.FirstContactPhone)

                Case ReservationRequiredFields.FirstContactFax
                    picFirstContactFax.Visible = txtFirstContactFax.Text = String.Empty AndAlso FieldIsRequired(ReservationRequiredFields.FirstContactFax)

                Case ReservationRequiredFields.FirstContactEmailAddress
                    picFirstContactEmailAddress.Visible = txtFirstContactEmail.Text = String.Empty AndAlso FieldIsRequired(ReservationRequiredFields.FirstContactEmailAddress)

                Case ReservationRequiredFields.SecondContact
                    ' Second contact markers look only at visibility, enabled state and an empty
                    ' value, not at the required list.
                    picSecondContact.Visible = cboSecondContact.Visible AndAlso _
                                               cboSecondContact.CheckValueSelected = GlobalDefault

                Case ReservationRequiredFields.[SecondContactTemp]
                    picSecondContactTemp.Visible = txtSecondContactTemp.Visible AndAlso _
                                                   txtSecondContactTemp.Enabled AndAlso _
                                                   txtSecondContactTemp.Text = String.Empty

                Case ReservationRequiredFields.SetupType
                    ' AndAlso binds tighter than OrElse, so an empty selection always shows the
                    ' marker. The (none) and default rows show it only when SetupType is listed.
                    picSetupType.Visible = cboRoomSetupType.CheckValueSelected = GlobalDefault OrElse
                                           (cboRoomSetupType.SelectedValue = NoDefault OrElse
                                           cboRoomSetupType.SelectedValue = CurrentDefault) AndAlso _
                                           FieldIsRequired(ReservationRequiredFields.SetupType)
                    picAddBookingsSetupType.Visible = cboAddBookingsSetupType.CheckValueSelected = GlobalDefault OrElse
                                           (cboAddBookingsSetupType.SelectedValue = NoDefault OrElse
                                           cboAddBookingsSetupType.SelectedValue = CurrentDefault) AndAlso _
                                           FieldIsRequired(ReservationRequiredFields.SetupType)

                Case ReservationRequiredFields.SetupCount
                    ' A count of 0 shows the marker only when SetupCount is listed, matching the
                    ' greater-than-0 check in ValidateFieldsAddBookings.
                    picSetupCount.Visible = txtSetupCount.Value = 0 AndAlso
                                            FieldIsRequired(ReservationRequiredFields.SetupCount)
                    picAddBookingsSetupCount.Visible = txtAddBookingsSetupCount.Value = 0 AndAlso
                                            FieldIsRequired(ReservationRequiredFields.SetupCount)

                Case ReservationRequiredFields.[PricingPlan]
                    picRatePlan.Visible = cboRatePlan.CheckValueSelected = GlobalDefault OrElse
                                          (cboRatePlan.SelectedValue = NoDefault AndAlso _
                                           FieldIsRequired(ReservationRequiredFields.[PricingPlan]))

                Case ReservationRequiredFields.BillingReference
                    picBillingReference.Visible = txtBillingReference.Text = String.Empty AndAlso _
                                                  FieldIsRequired(ReservationRequiredFields.BillingReference)

                Case ReservationRequiredFields.SalesCategory
                    picSalesCategory.Visible = cboSalesCategory.CheckValueSelected = GlobalDefault OrElse
                                               (cboSalesCategory.SelectedValue = NoDefault AndAlso
                                                FieldIsRequired(ReservationRequiredFields.SalesCategory))

                Case ReservationRequiredFields.PaymentType
                    picPaymentType.Visible = cboPaymentType.CheckValueSelected = GlobalDefault OrElse
                                             (cboPaymentType.SelectedValue = NoDefault AndAlso
                                              FieldIsRequired(ReservationRequiredFields.PaymentType))

                Case ReservationRequiredFields.PONumber
                    picPONumber.Visible = txtPONumber.Text = String.Empty AndAlso
                                          FieldIsRequired(ReservationRequiredFields.PONumber)

                Case ReservationRequiredFields.SalesPerson
                    picSalesPerson.Visible = cboSalesPerson.CheckValueSelected = GlobalDefault OrElse
                                             (cboSalesPerson.SelectedValue = NoDefault AndAlso
                                              FieldIsRequired(ReservationRequiredFields.SalesPerson))

                Case ReservationRequiredFields.EventCoordinator
                    picEventCoordinator.Visible = cboEventCoordinator.CheckValueSelected = GlobalDefault OrElse
                                                  (cboEventCoordinator.SelectedValue = NoDefault AndAlso
                                                   FieldIsRequired(ReservationRequiredFields.EventCoordinator))

                Case ReservationRequiredFields.EstimatedCount
                    picEstimatedCount.Visible = numEstimatedCount.Value = 0 AndAlso
                                                FieldIsRequired(ReservationRequiredFields.EstimatedCount)

                Case ReservationRequiredFields.CalendarStyle
                    ' Shown only while calendar styles are turned on in settings.
                    picCalendarStyle.Visible = cboCalendarStyle.CheckValueSelected = GlobalDefault AndAlso
                                               Variables.TELLERASettings.UseCalendarStyles

                Case ReservationRequiredFields.URL
                    picURL.Visible = txtURL.Text = String.Empty AndAlso
                                     FieldIsRequired(ReservationRequiredFields.URL)

                Case ReservationRequiredFields.WebUser
                    ' Or evaluates both sides, and the right side shows the marker whenever the
                    ' Exchange calendar option is checked, even with a web user set or the field
                    ' not listed.
                    picWebUser.Visible = (intWebUserID = IDNotSet AndAlso FieldIsRequired(ReservationRequiredFields.WebUser)) Or
                                         rdoCalendarExchange.Checked

                Case ReservationRequiredFields.WebTemplate
                    ' A disabled template box, as SetWebTemplate leaves it when no web user is
                    ' set, hides this marker.
                    picWebTemplate.Visible = cboWebTemplate.Enabled AndAlso cboWebTemplate.CheckValueSelected = GlobalDefault
                Case ReservationRequiredFields.UDFs
                    ' With no UDF view yet, the marker is left as it is.
                    If dvwUDFs Is Nothing Then Return
                    ' Filters a copy of the table so dvwUDFs and its filter are left untouched.
                    ' The marker shows when any client-required UDF that is not hidden has a null
                    ' or empty value.
                    dv = New DataView(dvwUDFs.Table.Copy)
                    dv.RowFilter = "RequiredType = " & CInt(TELLERA.Common.Constants.UDFRequiredFields.RequiredClient) & " AND (ActualValue Is Null OR ActualValue = '') AND Hidden <> 1"
                    picUDFs.Visible = dv.Count > 0
                    dv.Dispose()
                Case ReservationRequiredFields.NoRequired
                    ' Refreshes all markers by calling this method for every other enum value;
                    ' values without a case do nothing.
                    For Each item As ReservationRequiredFields In [Enum].GetValues(GetType(ReservationRequiredFields))
                        If item <> ReservationRequiredFields.NoRequired Then SetRequiredField(item)
                    Next
            End Select
        Catch ex As Exception
            ErrorHandler(ex)

        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Clears the chosen web user, then reloads the template list through SetWebTemplate, which
    ''' disables it for ID 0. With the Exchange calendar option checked, the WebUser marker is
    ''' refreshed, which always shows in that mode, and Next is disabled.
    ''' </summary>
    Private Sub ResetWebUser()
        Try
            intWebUserID = 0

            txtWebUser.Text = "(none)"

            SetWebTemplate()

            If rdoCalendarExchange.Checked Then
                SetRequiredField(ReservationRequiredFields.WebUser)
                btnNext.Enabled = False
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' With no web user, stops the loading indicator and binds a disabled template list with 0
    ''' selected. Otherwise it gathers the room IDs of the current room mode and passes them to
    ''' SetWebTemplatesAsync. The WebTemplate marker is refreshed in both cases.
    ''' </summary>
    Private Sub SetWebTemplate()
        Try
            If intWebUserID = 0 Then
                blnLoadingTemplates = False
                lblLoadingTemplates.Visible = False
                picLoadingTemplates.Visible = False

                cboWebTemplate.UseWaitCursor = False
                cboWebTemplate.DataSource = WebTemplates(True, intWebUserID, Nothing, 0)
                cboWebTemplate.SelectNothingFlag = False
                cboWebTemplate.SelectedValue = 0
                lblWebTemplate.Enabled = False
                cboWebTemplate.Enabled = False
            Else
                Dim roomIDs As New List(Of Integer)

                If rdoBestFit.Checked Then
                    ' Best fit reads RoomID from the first table of dsRoomDates, skipping nulls
                    ' and IDs already added, so each room appears once.
                    For Each row As DataRow In dsRoomDates.Tables(0).Rows
                        If Not IsNull(row.Item("RoomID")) AndAlso Not roomIDs.Contains(CType(row.Item("RoomID"), Integer)) Then
                            roomIDs.Add(CType(row.Item("RoomID"), Integer))
                        End If
                    Next

                ElseIf rdoSpecificRoom.Checked Then
                    ' Specific room passes only intSpecificRoomID.
                    roomIDs.Add(intSpecificRoomID)

                ElseIf rdoStandard.Checked Then
                    ' Standard mode takes the ID cell of each selected grid row, without removing
                    ' duplicates.
                    For Each row As DataGridViewRow In dgvSelected.Rows
                        roomIDs.Add(CType(row.Cells.Item("ID").Value, Integer))
                    Next
                End If

                ' If no room mode option is checked, the list is passed on empty.
                SetWebTemplatesAsync(roomIDs)

            End If

            ' Runs after the template box's Enabled state is set in the no-user branch, since the
            ' marker test reads it.
            SetRequiredField(ReservationRequiredFields.WebTemplate)

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

End Class
