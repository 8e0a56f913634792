' Turns the completed wizard into a saved reservation. After validation it packs the chosen rooms,
' dates, user-defined field values and features into XML strings, then sends them with the form's
' other fields to the tellera_RES_ReservationWizard_CreateReservation procedure. It reads back the
' new reservation ID, a booking count and a list of SQL statements. When the two-way Exchange
' option is chosen, the licence allows it and bookings were made, it builds a calendar appointment
' from the chosen dates and time zone; it rolls the reservation back through the undo procedure if
' that fails and otherwise runs the returned statements. It then closes the wizard with an OK
' result, opens the navigator or the web request details form, links any web request to the new ID
' and reports how many bookings were skipped, relying on the form-level datasets dsRoomDates and
' dsDates already holding the search results and chosen dates.
Imports TELLERA.Common.Constants
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Outlook
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Common.DataAccess
Imports System.ComponentModel
Imports DevExpress.XtraBars
Imports TELLERA.Common.Controls
Imports System.Globalization
Imports TELLERA.DC.Core.Integrators
Imports TELLERA.DC.Core.Interfaces
Imports TELLERA.DC.Core.Connectors
Imports TELLERA.DC.Core.DTO
Imports TELLERA.Configuration
Imports System.Text


Partial Public Class frmReservationWizard
    Inherits GenericForm

    ''' <summary>
    ''' Any exception below is handed to the shared ErrorHandler; only the Exchange failure path
    ''' calls the undo procedure, so an exception raised after the create call does not roll the
    ''' reservation back.
    ''' </summary>
    Private Sub CreateReservation()
        Try
            If Not ValidateFields() Then

                ' Validation failed: the navigation buttons are re-enabled so the user can correct
                ' the page, and strSelectedFieldName is passed to SelectField to select the field
                ' it names.
                btnNext.Enabled = True
                btnPrevious.Enabled = True
                TELLERA.Common.BaseObjects.Functions.SelectField(Me, strSelectedFieldName)

                Exit Sub
            End If
            'Update roomdate list
            Dim dacMain As DataAccessComponent = New DataAccessComponent(True)
            ' Every parameter below is added to the data component's own collection, which is then
            ' handed back to RetrieveDataset in a single call.
            Dim prmMain As SqlClient.SqlParameterCollection = dacMain.ParameterCollection
            Dim strXMLStringRoomDates As String = String.Empty
            Dim dsRooms As New DataSet("Rooms")
            Dim drowRoom As DataRow
            Dim drowDate As DataRow
            Dim cboStatusEnabled As DataRowView = CType(cboStatus.SelectedItem, DataRowView)
            Dim datStartTime As DateTime = timStartTime.TimeSelected
            Dim datEndTime As DateTime = timEndTime.TimeSelected
            Dim eSearchMethod As SearchMethod
            Dim dsFeatures As DataSet
            Dim drowFeatures As DataRow
            Dim dsTemp As DataSet
            Dim drTemp As DataTableReader
            Dim lstExistingSqlStrings As List(Of String)
            Dim iExistingIndex As Integer
            Dim newReservationID As Integer
            Dim existingBookings As Integer = 0
            Dim bWebOrderCreated As Boolean = False
            Dim objExchangeConnector As PAMSettingsDTO
            Dim objCalendarManager As TelleraExtIntegrator
            Dim strLocation As String
            Dim lstDatesFromRecurrences As Generic.List(Of Date)
            Dim lstGmtStartsDates As Generic.List(Of Date)
            Dim timeZoneItem As PAMTimezoneInfoDTO
            Dim lstGmtConvertedStarts As Generic.List(Of Date)
            Dim lstGmtEndsDates As Generic.List(Of Date)
            Dim lstTimeEndDates As Generic.List(Of Date)
            Dim strRecurrenceRule As String
            Dim strWeeklyDays As String
            Dim reminderMinutesBeforeStart As Integer
            Dim LoggedUser As WebUser

            ' If none of the three radio buttons is checked, eSearchMethod keeps the enum's
            ' default value and the conflict count at the end matches no Case, leaving
            ' intAttempted at 0.
            If rdoStandard.Checked Then
                eSearchMethod = SearchMethod.Standard
            ElseIf rdoBestFit.Checked Then
                eSearchMethod = SearchMethod.BestFit
            ElseIf rdoSpecificRoom.Checked Then
                eSearchMethod = SearchMethod.SpecificRoom
            End If

            Me.Cursor = Cursors.WaitCursor
            ' The pickers carry a time of day, so an end earlier than the start is taken to cross
            ' midnight: a 22:00 start with a 01:00 end moves the end one day forward.
            If datEndTime < datStartTime Then
                datEndTime = DateAdd(DateInterval.Day, 1, datEndTime)
            End If
            Dim lstRoomDescriptions As New List(Of String)
            If rdoBestFit.Checked Then
                '===============================================================================================================
                ' Best Fit Reservation 
                '===============================================================================================================
                For Each drowDateList As DataRow In dsRoomDates.Tables(0).Rows
                    Dim datDate As Date = drowDateList("Date")
                    ' Each date is rewritten as unpadded month/day/year text, so month 3, day 5
                    ' becomes 3/5 followed by the year, before the table is serialized.
                    drowDateList("Date") = Month(datDate) & "/" & DateAndTime.Day(datDate) & "/" & Year(datDate)
                    If lstRoomDescriptions.Count = 0 Then
                        ' Only the first row's room text is kept for the Exchange location;
                        ' Substring(1, Length - 2) drops the first and last character, so "(Hall)"
                        ' becomes "Hall".
                        lstRoomDescriptions.Add(drowDateList("Room").ToString.Substring(1, drowDateList("Room").ToString.Length - 2))
                    End If
                Next
                ' The Room column is removed so it is not part of the XML sent as @RoomDateList;
                ' this changes the shared dsRoomDates itself, which is read again for the BestFit
                ' conflict count.
                dsRoomDates.Tables(0).Columns.Remove("Room")

                strXMLStringRoomDates = dsRoomDates.GetXml

                prmMain.Add("@RoomDateList", SqlDbType.NVarChar).Value = strXMLStringRoomDates

            Else
                '===============================================================================================================
                ' Standard and Specific Room Resrvation 
                '===============================================================================================================
                dsRooms.Tables.Add("Data")
                ' RoomID is mapped as an attribute, so each room serializes as a Data element with
                ' a RoomID attribute under a Rooms root, e.g. <Rooms><Data RoomID="12" /></Rooms>.
                dsRooms.Tables("Data").Columns.Add("RoomID", System.Type.GetType("System.String")).ColumnMapping = System.Data.MappingType.Attribute

                Dim strXMLStringRooms As String

                If rdoStandard.Checked Then
                    ' Standard mode sends the chosen dates as they stand and every room in the
                    ' selected grid; each room also adds a "building - description" label for the
                    ' Exchange location.
                    strXMLStringRoomDates = dsDates.GetXml
                    For Each drowsSelected As DataGridViewRow In dgvSelected.Rows
                        drowRoom = dsRooms.Tables(0).NewRow
                        drowRoom("RoomID") = drowsSelected.Cells("ID").Value
                        dsRooms.Tables(0).Rows.Add(drowRoom)
                        lstRoomDescriptions.Add(String.Format("{0} - {1}", drowsSelected.Cells("BuildingDescription").Value, drowsSelected.Cells("Description").Value))

                    Next drowsSelected
                End If

                If rdoSpecificRoom.Checked Then
                    ' Specific-room mode rebuilds dsDates from the first cell of each selected
                    ' grid row, in the same unpadded month/day/year text, and books only
                    ' intSpecificRoomID.
                    dsDates.Clear()
                    For Each drowsSelected As DataGridViewRow In dgvSelected.Rows
                        Dim datDate As Date = drowsSelected.Cells.Item(0).Value
                        drowDate = dsDates.Tables(0).NewRow
                        drowDate("Date") = Month(datDate) & "/" & DateAndTime.Day(datDate) & "/" & Year(datDate)
                        dsDates.Tables(0).Rows.Add(drowDate)
                    Next

                    strXMLStringRoomDates = dsDates.GetXml

                    drowRoom = dsRooms.Tables(0).NewRow
                    drowRoom("RoomID") = intSpecificRoomID
                    dsRooms.Tables(0).Rows.Add(drowRoom)
                    lstRoomDescriptions.Add(String.Format("{0} - {1}", strBuildingCode, txtRoomDescription.Text))
                End If
                ' Finished Room and Date table population.  
                strXMLStringRooms = dsRooms.GetXml

                prmMain.Add("@DateList", SqlDbType.NVarChar).Value = strXMLStringRoomDates
                prmMain.Add("@RoomList", SqlDbType.NVarChar).Value = strXMLStringRooms
            End If
            ' @Mode repeats the radio-button choice as the SearchMethod's integer value.
            If rdoStandard.Checked Then
                prmMain.Add("@Mode", SqlDbType.Int).Value = SearchMethod.Standard
            ElseIf rdoBestFit.Checked Then
                prmMain.Add("@Mode", SqlDbType.Int).Value = SearchMethod.BestFit
            ElseIf rdoSpecificRoom.Checked Then
                prmMain.Add("@Mode", SqlDbType.Int).Value = SearchMethod.SpecificRoom
            End If
            prmMain.Add("@EventName", SqlDbType.NVarChar).Value = txtEventName.Text
            prmMain.Add("@GroupID", SqlDbType.Int).Value = intGroupID
            prmMain.Add("@ContactID", SqlDbType.Int).Value = cboFirstContact.CheckValueSelected
            prmMain.Add("@TempContact", SqlDbType.NVarChar).Value = txtFirstContactTemp.Text
            prmMain.Add("@AltContactID", SqlDbType.Int).Value = cboSecondContact.CheckValueSelected
            prmMain.Add("@AltTempContact", SqlDbType.NVarChar).Value = txtSecondContactTemp.Text
            prmMain.Add("@Phone", SqlDbType.NVarChar).Value = txtFirstContactPhone.Text
            prmMain.Add("@Fax", SqlDbType.NVarChar).Value = txtFirstContactFax.Text
            prmMain.Add("@EmailAddress", SqlDbType.NVarChar).Value = txtFirstContactEmail.Text
            prmMain.Add("@EventTypeID", SqlDbType.Int).Value = cboEventType.CheckValueSelected
            prmMain.Add("@EventCoordID", SqlDbType.Int).Value = cboEventCoordinator.CheckValueSelected
            prmMain.Add("@RatePlanID", SqlDbType.Int).Value = cboRatePlan.CheckValueSelected

            prmMain.Add("@PayTypeID", SqlDbType.Int).Value = cboPaymentType.CheckValueSelected
            prmMain.Add("@BillingReference", SqlDbType.NVarChar).Value = txtBillingReference.Text
            prmMain.Add("@PONumber", SqlDbType.NVarChar).Value = txtPONumber.Text
            prmMain.Add("@SalesRepID", SqlDbType.Int).Value = cboSalesPerson.CheckValueSelected
            prmMain.Add("@AltPhone", SqlDbType.NVarChar).Value = txtSecondContactPhone.Text
            prmMain.Add("@AltFax", SqlDbType.NVarChar).Value = txtSecondContactFax.Text
            prmMain.Add("@AltEmailAddress", SqlDbType.NVarChar).Value = txtSecondContactEmail.Text
            prmMain.Add("@VIPEvent", SqlDbType.Bit).Value = chkVIPEvent.Checked
            prmMain.Add("@VideoConference", SqlDbType.Bit).Value = chkVideoConference.Checked
            prmMain.Add("@HostLocationID", SqlDbType.Int).Value = cboHostLocation.SelectedValue
            prmMain.Add("@ProximityCode", SqlDbType.NVarChar).Value = txtProximityCode.Text
            prmMain.Add("@ReservationSource", SqlDbType.Int).Value = 1
            prmMain.Add("@ReservationSourceID", SqlDbType.Int).Value = cboReservationSource.CheckValueSelected
            prmMain.Add("@SalesCategoryID", SqlDbType.Int).Value = cboSalesCategory.CheckValueSelected
            prmMain.Add("@TimeZoneID", SqlDbType.Int).Value = cboTimeZone.CheckValueSelected
            ' Setup and teardown widen the booked period around the event unless room defaults are
            ' used. In Hours mode the values are multiplied by 60, so 1.5 setup hours on a 09:00
            ' start gives 07:30; otherwise they count as minutes, so 30 gives 08:30.
            If chkDefaultSetupTeardown.Checked = False Then
                If cboSetupTeardown.Text = "Hours" Then
                    prmMain.Add("@TimeBookingStart", SqlDbType.DateTime).Value = DateAdd(DateInterval.Minute, -1 * (txtSetupHours.Value * 60), datStartTime)
                    prmMain.Add("@TimeBookingEnd", SqlDbType.DateTime).Value = DateAdd(DateInterval.Minute, txtTeardownHours.Value * 60, datEndTime)
                Else
                    prmMain.Add("@TimeBookingStart", SqlDbType.DateTime).Value = DateAdd(DateInterval.Minute, -1 * txtSetupHours.Value, datStartTime)
                    prmMain.Add("@TimeBookingEnd", SqlDbType.DateTime).Value = DateAdd(DateInterval.Minute, txtTeardownHours.Value, datEndTime)
                End If
            Else
                prmMain.Add("@TimeBookingStart", SqlDbType.DateTime).Value = datStartTime
                prmMain.Add("@TimeBookingEnd", SqlDbType.DateTime).Value = datEndTime
            End If
            prmMain.Add("@TimeEventStart", SqlDbType.DateTime).Value = datStartTime
            prmMain.Add("@TimeEventEnd", SqlDbType.DateTime).Value = datEndTime
            prmMain.Add("@StatusID", SqlDbType.Int).Value = cboStatus.CheckValueSelected
            prmMain.Add("@TempRoomDescription", SqlDbType.NVarChar).Value = txtTempRoomDescription.Text
            ' @ReconfirmDate is added only when the picker holds a date other than
            ' DateTime.MinValue and the 1/2/1900 literal; otherwise the parameter is left out of
            ' the call entirely.
            If (calReconfirmDate.DateSelected <> CDate(DateTime.MinValue)) AndAlso (calReconfirmDate.DateSelected <> #1/2/1900#) Then
                prmMain.Add("@ReconfirmDate", SqlDbType.DateTime).Value = calReconfirmDate.DateSelected
            End If
            prmMain.Add("@SetupTypeID", SqlDbType.Int).Value = cboRoomSetupType.CheckValueSelected
            prmMain.Add("@SetupCount", SqlDbType.Int).Value = txtSetupCount.Value
            ' CInt of a checked box is -1 in Visual Basic; a Bit parameter sends any nonzero value
            ' as 1.
            prmMain.Add("@UseRoomSetupTeardown", SqlDbType.Bit).Value = CInt(chkDefaultSetupTeardown.Checked)
            If Variables.TELLERASettings.UseCalendarStyles Then
                prmMain.Add("@CalendarStyleID", SqlDbType.Int).Value = cboCalendarStyle.CheckValueSelected
            End If
            prmMain.Add("@URL", SqlDbType.NVarChar).Value = txtURL.Text
            prmMain.Add("@WebUserID", SqlDbType.Int).Value = intWebUserID
            prmMain.Add("@EstimatedCount", SqlDbType.Int).Value = numEstimatedCount.Value
            prmMain.Add("@PhoneLabel", SqlDbType.NVarChar).Value = lcbPhoneLabel.LabelText
            prmMain.Add("@FaxLabel", SqlDbType.NVarChar).Value = lcbFaxLabel.LabelText
            prmMain.Add("@AltPhoneLabel", SqlDbType.NVarChar).Value = lcbAltPhoneLabel.LabelText
            prmMain.Add("@AltFaxLabel", SqlDbType.NVarChar).Value = lcbAltFaxLabel.LabelText
            ' A web template is sent only when WebUserLimit is above zero; otherwise 0 is passed.
            If (Variables.TELLERASettings.WebUserLimit > 0) Then
                prmMain.Add("@WebTemplateID", SqlDbType.Int).Value = cboWebTemplate.SelectedValue
            Else
                prmMain.Add("@WebTemplateID", SqlDbType.Int).Value = 0
            End If
            Dim dsUDF As New DataSet("UDFs")
            Dim dtblUDF As DataTable = dsUDF.Tables.Add("Data")

            dtblUDF.Columns.Add("ID", System.Type.GetType("System.String")).ColumnMapping = System.Data.MappingType.Attribute
            dtblUDF.Columns.Add("Value", System.Type.GetType("System.String")).ColumnMapping = System.Data.MappingType.Attribute
            ' Only UDFs with a non-empty ActualValue are packed as ID/Value attribute pairs; the
            ' row filter stays set on dvwUDFs after this method returns.
            dvwUDFs.RowFilter = "ActualValue Is Not Null AND ActualValue <> ''"
            For Each drwUDF As DataRowView In dvwUDFs
                drowRoom = dtblUDF.NewRow
                drowRoom("ID") = drwUDF("ID")
                drowRoom("Value") = drwUDF("ActualValue")
                dtblUDF.Rows.Add(drowRoom)
            Next
            prmMain.Add("@UDFList", SqlDbType.NVarChar).Value = dsUDF.GetXml
            prmMain.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
            ' Extract Features From Grid. Only features in selected Rows are saved. 
            dsFeatures = New DataSet("Features")
            dsFeatures.Tables.Add("Data")
            dsFeatures.Tables("Data").Columns.Add("FeatureID", System.Type.GetType("System.String")).ColumnMapping = System.Data.MappingType.Attribute

            ' Only rows selected in the features grid are saved; an empty selection still sends
            ' the XML string, just with no Data elements.
            For Each drowFeature As DataGridViewRow In dgvFeatures.SelectedRows
                drowFeatures = dsFeatures.Tables("Data").NewRow
                drowFeatures("FeatureID") = drowFeature.Cells("ID").Value
                dsFeatures.Tables("Data").Rows.Add(drowFeatures)
            Next
            prmMain.Add("@FeatureList", SqlDbType.NVarChar).Value = dsFeatures.GetXml

            'Pam parameters:
            prmMain.Add("@Is2WayReservation", SqlDbType.Bit).Value = CInt(rdoCalendarExchange.Checked)

            ' Several result sets come back: the first holds the new reservation ID in its first
            ' column, and later ones are recognised by the name of their first column rather than
            ' by position.
            dsTemp = dacMain.RetrieveDataset("tellera_RES_ReservationWizard_CreateReservation", prmMain)

            '<-- Review failing date warnings
            drTemp = dsTemp.Tables(0).CreateDataReader
            lstExistingSqlStrings = New List(Of String)

            ' If the first result set is empty, newReservationID stays 0 and that value is what
            ' the forms and web request below receive.
            If drTemp.Read Then
                'get results from first table
                newReservationID = CInt(drTemp.Item(0))
            End If

            ' Tables with no columns are skipped; a BookingCount table sets existingBookings from
            ' its first row, a sqlStr table collects every non-null statement for later execution,
            ' and any other first-column name is ignored.
            For iExistingIndex = 1 To dsTemp.Tables.Count - 1
                If dsTemp.Tables(iExistingIndex).Columns.Count > 0 Then
                    drTemp = dsTemp.Tables(iExistingIndex).CreateDataReader
                    If drTemp.HasRows Then
                        If drTemp.GetName(0) = "BookingCount" Then
                            drTemp.Read()
                            existingBookings = CInt(drTemp.Item("BookingCount"))
                        ElseIf drTemp.GetName(0) = "sqlStr" Then
                            While drTemp.Read()
                                If Not IsDBNull(drTemp.Item("sqlStr")) Then
                                    lstExistingSqlStrings.Add(CStr(drTemp.Item("sqlStr")))
                                End If

                            End While
                        End If
                    End If
                End If
            Next
            drTemp.Close()
            '--> Review failing date warnings
            If rdoCalendarExchange.Checked Then

                ' The Exchange step runs only when the licence key is present and the procedure
                ' reported at least one booking; on every other path the collected SQL statements
                ' are never executed.
                If Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.EXCHANGE_CALENDADAR) AndAlso existingBookings > 0 Then
                    ' This calendar is owned by a Exchange
                    'Try and update the room calendar
                    objExchangeConnector = New PAMSettingsDTO() With {.Username = Variables.TELLERASettings.PAMExchangeUser, .Password = Variables.TELLERASettings.PAMExchangePassword, .ServiceUrl = Variables.TELLERASettings.PAMWebServiceURL, .NetworkCredentials = New System.Net.NetworkCredential(Variables.TELLERASettings.PAMCallingUser, TELLERA.Common.Functions.Decrypt(Variables.TELLERASettings.PAMCallingPassword)), .AuthType = Variables.TELLERASettings.PAMServiceAuthenticationType}
                    ' The connection settings come from TELLERASettings, with the calling password
                    ' decrypted before the network credential is built, and the connector is
                    ' wrapped in the integrator that creates the appointment.
                    objCalendarManager = New TelleraExtIntegrator(New TelleraExchangeConnector(objExchangeConnector))
                    strLocation = String.Join(",", lstRoomDescriptions)
                    ' The location is the comma-joined room labels, replaced by the word Multiple
                    ' when longer than 255 characters.
                    If strLocation.Length > 255 Then
                        strLocation = "Multiple"
                    End If
                    lstDatesFromRecurrences = New Generic.List(Of Date)
                    lstGmtStartsDates = New Generic.List(Of Date)
                    '=============================
                    For Each drowR As DataRow In dsDates.Tables(0).Rows
                        Dim datActualDate As Date = Date.MinValue
                        datActualDate = Convert.ToDateTime(drowR.Item(0), CultureInfo.InvariantCulture)
                        lstDatesFromRecurrences.Add(datActualDate)
                        Dim tsTimeOfDay = datStartTime.TimeOfDay
                        datActualDate = datActualDate + tsTimeOfDay
                        lstGmtStartsDates.Add(datActualDate)
                    Next
                    ' Sorting puts the earliest start at index 0, which serves as the reference
                    ' date for the time-zone lookup and as the appointment's StartTime.
                    lstGmtStartsDates.Sort(Function(d1, d2) d1.CompareTo(d2))

                    ' Finally Populate the timezone info.
                    timeZoneItem = Functions.PamGetTimezone(CInt(cboTimeZone.CheckValueSelected), lstGmtStartsDates(0))

                    '==============================
                    lstTimeEndDates = New Generic.List(Of Date)
                    ' End times are built the same way from the end time of day, then sorted so
                    ' the earliest end sits at index 0 for EndTime.
                    For Each drowR As DataRow In dsDates.Tables(0).Rows
                        Dim datActualDate As Date = Date.MinValue
                        datActualDate = Convert.ToDateTime(drowR.Item(0), CultureInfo.InvariantCulture)
                        Dim tsTimeOfDay = datEndTime.TimeOfDay
                        datActualDate = datActualDate + tsTimeOfDay
                        lstTimeEndDates.Add(datActualDate)
                    Next
                    lstTimeEndDates.Sort(Function(d1, d2) d1.CompareTo(d2))
                    '=================================================
                    lstGmtConvertedStarts = New Generic.List(Of Date)
                    For Each dateNoGmt As Date In lstGmtStartsDates
                        ' The GMT delta is looked up separately for each date rather than once,
                        ' and each local start is shifted by that many minutes.
                        lstGmtConvertedStarts.Add(dateNoGmt.AddMinutes(GetGMTDelta(timeZoneItem, dateNoGmt)))
                    Next
                    '=========================================================
                    lstGmtEndsDates = New Generic.List(Of Date)
                    For Each dateNoGmt As Date In lstTimeEndDates
                        lstGmtEndsDates.Add(dateNoGmt.AddMinutes(GetGMTDelta(timeZoneItem, dateNoGmt)))
                    Next
                    strRecurrenceRule = ""

                    ' A recurrencyType of 0 or more builds an iCalendar-style rule, and a negative
                    ' value leaves it empty. Monthly relative and absolute both use FREQ=Monthly
                    ' and working days use FREQ=Weekly, with the weekday names supplied separately
                    ' below.
                    If recurrencyType >= 0 Then
                        Dim strBuilder As New StringBuilder
                        Select Case Me.recurrencyType
                            Case 0 'relative monthly
                                strBuilder.Append("FREQ=Monthly;")
                            Case 1 'MonthlyAbsolute
                                strBuilder.Append("FREQ=Monthly;")
                            Case 2 'Weekly
                                strBuilder.Append("FREQ=Weekly;")
                            Case 3 'Daily
                                strBuilder.Append("FREQ=Daily;")
                            Case 4 ' working days
                                strBuilder.Append("FREQ=Weekly;")
                        End Select

                        ' COUNT is the number of rows in dsDates; four weekly dates with interval
                        ' 1 give FREQ=Weekly;COUNT=4;INTERVAL=1;WKST=SU.
                        strBuilder.AppendFormat("COUNT={0};", lstGmtStartsDates.Count)
                        ' INTERVAL is written only when positive.
                        If Me.pamInterval > 0 Then
                            strBuilder.AppendFormat("INTERVAL={0};", Me.pamInterval)
                        End If
                        'extra options
                        If Me.recurrencyType = 1 Then 'monthly absolute
                            ' Monthly absolute adds BYMONTHDAY and BYDAY, each only when set;
                            ' monthly relative instead always appends BYDAY made of pamByDay
                            ' followed by pamDayOfWeekIndex.
                            If Me.pamMonthDayNumber > 0 Then
                                strBuilder.AppendFormat("BYMONTHDAY={0};", Me.pamMonthDayNumber)
                            End If
                            If Me.pamByDay.Length > 0 Then
                                strBuilder.AppendFormat("BYDAY={0};", Me.pamByDay)
                            End If
                        End If

                        If Me.recurrencyType = 0 Then 'monthly relative
                            strBuilder.AppendFormat("BYDAY={0}{1};", Me.pamByDay, Me.pamDayOfWeekIndex)
                        End If

                        ' Every rule ends with WKST=SU and has no trailing semicolon.
                        strBuilder.AppendFormat("WKST={0}", "SU")
                        strRecurrenceRule = strBuilder.ToString
                    End If
                    strWeeklyDays = ""
                    ' WeeklyDaysOfWeek is space-separated day names: all seven for daily, Monday
                    ' to Friday for working days, and the user's chosen days for weekly; monthly
                    ' types leave it empty.
                    If Me.recurrencyType = 3 Then
                        strWeeklyDays = "Sunday Monday Tuesday Wednesday Thursday Friday Saturday"
                    ElseIf Me.recurrencyType = 4 Then
                        strWeeklyDays = "Monday Tuesday Wednesday Thursday Friday"
                    ElseIf Me.recurrencyType = 2 Then
                        strWeeklyDays = String.Join(" ", Me.selectedWeekDaysForWeekly)
                    End If

                    reminderMinutesBeforeStart = 0
                    LoggedUser = Nothing
                    LoggedUser = New WebUser()
                    ' The web user is loaded to supply the requester's email address and any
                    ' custom calendar path for the appointment.
                    LoggedUser.Load(intWebUserID)
                    ' Bias is TimezoneMinutes when it has a value, else DaylightMinutes.
                    ' DaylightBias subtracts DaylightMinutes only when DaylightSavings is 1, and
                    ' the daylight start is DateTime.MinValue otherwise. Working days (4) are sent
                    ' as type 2. StartTime and EndTime are the earliest local times, while
                    ' GmtStarts and GmtEnds carry the shifted lists.
                    Dim appointment As TELLERAAppointmentDTO = New TELLERAAppointmentDTO With {.AttachmentContentType = "", .AttachmentName = "", .AttendeeEmailAddresses = New List(Of String), .Base64AttachmentData = "", .Bias = IIf(Not timeZoneItem.TimezoneMinutes.HasValue, timeZoneItem.DaylightMinutes, timeZoneItem.TimezoneMinutes), .BusyStatus = "BUSY", .CustomCalendarOverride = LoggedUser.CustomPAMPath, .DatesFromRecurrences = lstDatesFromRecurrences, .DaylightBias = .Bias - IIf(timeZoneItem.DaylightSavings = 1, timeZoneItem.DaylightMinutes, 0), .DayOfMonth = Me.pamAbsoluteDayOfMonth, .DayOfWeekIndex = Me.pamDayOfWeekIndex, .DeylightStartDate = CDate(IIf(timeZoneItem.DaylightSavings = 1, timeZoneItem.DaylightStart, Date.MinValue)), .EmailOfUserMakingRequest = LoggedUser.EmailAddress, .EndTime = lstTimeEndDates(0), .GmtEnds = lstGmtEndsDates, .GmtStarts = lstGmtConvertedStarts, .Location = strLocation, .MarkPrivate = False, .MessageBody = "", .MonthlyDayOfWeek = Me.pamMonthlyDayOfWeek, .NumberOfOccurencies = lstDatesFromRecurrences.Count, .RangeEndDate = Me.PamRecurrencyEndDate, .RangeStartDate = Me.PamRecurrencyStartDate, .RangeType = 0, .RecurrenceRule = strRecurrenceRule, .RecurrencyInterval = Me.pamInterval, .RecurrencyType = CInt(IIf(Me.recurrencyType = 4, 2, Me.recurrencyType)), .ReminderMinutesBeforeStart = reminderMinutesBeforeStart, .ReservationID = newReservationID, .StandardBias = 0, .StandardTimeStartDate = CDate(IIf(timeZoneItem.TimeZoneStart IsNot Nothing, timeZoneItem.TimeZoneStart, timeZoneItem.DaylightStart)), .StartTime = lstGmtStartsDates(0), .Subject = txtEventName.Text, .TimeZoneName = timeZoneItem.TimeZoneId, .WeeklyDaysOfWeek = strWeeklyDays}
                    ' If the appointment cannot be created, the reservation just inserted is
                    ' removed through the undo procedure using its new ID and the user is told
                    ' nothing was saved. The connection is then released and the method returns
                    ' with the navigation buttons re-enabled, leaving the wizard open.
                    If Not objCalendarManager.CreateAppointmentOnExternalPoint(appointment) Then
                        'Totaly fail to create appointment on Exchange calendar. Abort the creation of reservation.
                        prmMain = dacMain.ParameterCollection
                        prmMain.Add("@ReservationID", SqlDbType.Int).Value = newReservationID
                        dacMain.Execute("tellera_RES_RezervationWizard_UndoCreateReservation", prmMain)
                        MessageBox.Show("The connection to Exchange has failed. The reservation has not been saved in TELLERA or Exchange.", "Exchange Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        'shutdown
                        DataAccessComponent.PersistConnection = False
                        dacMain.Dispose()
                        dacMain = Nothing
                        prmMain = Nothing
                        drTemp = Nothing
                        btnPrevious.Enabled = True
                        btnNext.Enabled = True
                        Application.DoEvents()
                        Exit Sub

                    End If
                    '<-- Review failing conflicts warnings
                    For Each ExistingSqlStr As String In lstExistingSqlStrings
                        ' The statements from the sqlStr result sets run only after the
                        ' appointment succeeded, in the order they were returned.
                        dacMain.Execute(ExistingSqlStr)
                    Next
                    '--> Review failing conflicts warnings
                End If

            End If

            DataAccessComponent.PersistConnection = False
            dacMain.Dispose()
            dacMain = Nothing
            prmMain = Nothing
            drTemp = Nothing

            Dim frmToBeDisplayed As Form = Nothing

            ' Service orders on an attached web request switch the follow-up form from the
            ' navigator to the web request details.
            If objWebRequest IsNot Nothing AndAlso objWebRequest.ServiceOrders.Count > 0 Then
                bWebOrderCreated = True
            End If

            ' The navigator opens on the new reservation only for users allowed to change room
            ' inventory. It is parented to the wizard's MDI parent when the wizard is modeless, or
            ' to its owner when modal. Its alert is disabled, and an inventory check is forced if
            ' any selected feature is tied to a resource.
            If Not bWebOrderCreated AndAlso Variables.TELLERAUser.SecurityAccess(SecurityProcess.ChangeRoomInventory) Then
                frmToBeDisplayed = New frmNavigator(newReservationID)
                If Me.Modal = False Then
                    frmToBeDisplayed.MdiParent = Me.MdiParent
                ElseIf Not Me.Owner Is Nothing Then
                    frmToBeDisplayed.MdiParent = Me.Owner
                End If
                CType(frmToBeDisplayed, frmNavigator).DisableAlert = True
                For Each drwFeature As DataGridViewRow In dgvFeatures.SelectedRows
                    If CBool(drwFeature.Cells("TiedToResource").Value) Then
                        CType(frmToBeDisplayed, frmNavigator).ForceInventoryCheck = True
                        Exit For
                    End If
                Next drwFeature
                ' The navigator is also kept in this form's frmNavigator field.
                Me.frmNavigator = CType(frmToBeDisplayed, frmNavigator)
                frmToBeDisplayed.Show()
            End If

            ' Any web request is linked to the new reservation, given status 1 and saved, whether
            ' or not it had service orders.
            If objWebRequest IsNot Nothing Then
                objWebRequest.ReservationID = newReservationID
                objWebRequest.StatusID = 1
                objWebRequest.Save()
                objWebRequest.WebRequestForm.ReservationID = newReservationID
            End If

            If bWebOrderCreated Then
                frmToBeDisplayed = New frmWebRequestProcessDetails(objWebRequest)
                If Me.Modal = False Then
                    frmToBeDisplayed.MdiParent = Me.MdiParent
                ElseIf Not Me.Owner Is Nothing Then
                    frmToBeDisplayed.MdiParent = Me.Owner
                End If
                frmToBeDisplayed.Show()
            End If
            ' The wizard closes with OK before the new form is activated through its MDI parent,
            ' whose CType requires it to be a BaseForm.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
            If Not frmToBeDisplayed Is Nothing Then
                If Not frmToBeDisplayed.MdiParent Is Nothing Then
                    CType(frmToBeDisplayed.MdiParent, BaseForm).ActivateForm(frmToBeDisplayed)
                End If
            End If
            Application.DoEvents()
            Dim intAttempted As Int32
            ' Skipped bookings are the attempted count minus intExistingBookingCount and the
            ' procedure's BookingCount. Standard with 2 rooms and 3 dates attempts 6, so with
            ' intExistingBookingCount 1 and existingBookings 3 it reports 2 in the plural message.
            ' BestFit counts only room-date rows whose RoomID is above 0.
            Select Case eSearchMethod
                Case SearchMethod.BestFit
                    Dim view As New DataView With {
                        .Table = dsRoomDates.Tables(0),
                        .RowFilter = "RoomID > 0"
                    }
                    intAttempted = view.Count
                    intAttempted = intAttempted - intExistingBookingCount - existingBookings
                Case SearchMethod.Standard
                    intAttempted = (dsRooms.Tables(0).Rows.Count * dsDates.Tables(0).Rows.Count)
                    intAttempted = intAttempted - intExistingBookingCount - existingBookings
                Case SearchMethod.SpecificRoom
                    intAttempted = dsDates.Tables(0).Rows.Count
                    intAttempted = intAttempted - intExistingBookingCount - existingBookings
            End Select
            ' A result of zero or below shows no message.
            If intAttempted = 1 Then
                MessageBox.Show(intAttempted & " Booking was not created due to a conflict.", "Booking Conflicts", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf intAttempted > 1 Then
                MessageBox.Show(intAttempted & " Bookings were not created due to conflicts.", "Booking Conflicts", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            ' The form-level datasets are disposed and cleared last, so the conflict count above
            ' has to run before this point.
            If dsRoomDates IsNot Nothing Then
                dsRoomDates.Dispose()
                dsRoomDates = Nothing
            End If
            If dsRooms IsNot Nothing Then
                dsRooms.Dispose()
                dsRooms = Nothing
            End If
            If dsDates IsNot Nothing Then
                dsDates.Dispose()
                dsDates = Nothing
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

End Class
