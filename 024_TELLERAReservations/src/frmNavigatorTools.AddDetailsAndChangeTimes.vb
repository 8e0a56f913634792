' Builds stored procedure calls from this form's controls that add details to the bookings
' selected in the grid, or move their dates and times. AddBookingDetails first calls
' AllowResourceExclusions for resource categories, which may prompt the user. It then makes one
' procedure call whose parameters depend on the selected category's type code.
' ChangeBookingDateTime sends the date and time change modes, may ask whether service order times
' should follow, and stores the returned results in dvwResults. When video conference bookings are
' kept together, ChangeBookingDateTimeVC then shifts each selected host booking in memory, saves
' it, and appends one result row per host to that same view.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Partial Public Class frmNavigatorTools
    Inherits Common.BaseObjects.GenericForm

#Region " Class Member Declarations "

#End Region

#Region " Functions "
    ''' <summary>
    ''' Returns False only when the procedure reports exclusions and the user answers No; every
    ''' other path returns True. serviceOrders chooses whether the booking list or the service order
    ''' list is sent as the item list. AddBookingDetails, the only caller here, passes False and no
    ''' resource string, so the current resource selections are checked.
    ''' </summary>
    Private Function AllowResourceExclusions(ByVal serviceOrders As Boolean,
                                   Optional ByVal resources As String = Nothing) As Boolean
        Dim dac As New Common.DataAccessComponent
        Dim prm As SqlClient.SqlParameterCollection = dac.ParameterCollection
        Dim rdr As DataTableReader
        Dim blnExclusionsExist As Boolean

        If serviceOrders = False Then
            prm.Add("@BookingList", SqlDbType.NVarChar).Value = Me.GetItems(ItemType.Bookings)
        Else
            prm.Add("@ServiceOrderList", SqlDbType.NVarChar).Value = Me.GetItems(ItemType.ServiceOrders)
        End If
        ' Leaving out resources (Nothing) sends the XML of the current resource selections; any
        ' other value is sent as given.
        If resources Is Nothing Then
            prm.Add("@ResourceList", SqlDbType.NVarChar).Value = Me.dstResources.GetXml
        Else
            prm.Add("@ResourceList", SqlDbType.NVarChar).Value = resources
        End If

        ' The reader is closed and the access component disposed before any prompt is shown.
        rdr = dac.ExecuteReader("tellera_RES_CheckResourceExclusions", prm)
        ' If the procedure returns no row, blnExclusionsExist stays False and no prompt is shown.
        If rdr.Read Then
            blnExclusionsExist = CBool(rdr("ExclusionsExist"))
        End If
        rdr.Close()
        dac.Dispose()
        prm = Nothing

        If blnExclusionsExist Then
            Dim strMessage As String
            ' The message uses the configured plural room title, so the wording follows each
            ' installation's own terminology.
            strMessage = "Resources to be added are not compatible with one or more " &
                Globals.Variables.TELLERASettings.RoomTitlePlural & " on the selected Bookings. Is it OK to continue?"
            If MessageBox.Show(strMessage, "Resource Exclusions", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                Return (False)
            Else
                Return (True)
            End If
        Else
            Return (True)
        End If

    End Function

    ''' <summary>
    ''' Returns True only after the procedure runs and ItemsAddedUpdateERS completes. It returns
    ''' False when the user declines the exclusion prompt. After an exception it calls ErrorHandler
    ''' and falls through to the default return value, False. The Finally block disposes dac on
    ''' every path, including the early return.
    ''' </summary>
    Private Function AddBookingDetails() As Boolean
        Dim dac As Common.DataAccessComponent = Nothing
        Try
            dac = New Common.DataAccessComponent
            Dim prm As SqlClient.SqlParameterCollection = dac.ParameterCollection
            Dim rowCategory As DataGridViewRow = Me.dgvAddBookingDetailCategories.RowSelected
            Dim strResourceCategoryTypeCode As String = rowCategory.Cells("ResourceCategoryTypeCode").Value.ToString
            ' Only the CAT, RSO and RES cases below send @ResourceList, so only they are checked
            ' for exclusions. Declining returns before SetPackageResources runs or anything is
            ' written.
            If strResourceCategoryTypeCode = "CAT" OrElse strResourceCategoryTypeCode = "RSO" OrElse strResourceCategoryTypeCode = "RES" Then
                If Me.AllowResourceExclusions(False) = False Then
                    Return (False)
                End If
            End If

            Me.SetPackageResources()

            prm.Add("@BookingList", SqlDbType.NVarChar).Value = Me.GetItems(ItemType.Bookings)
            prm.Add("@CategoryID", SqlDbType.Int).Value = rowCategory.Cells("ID").Value
            ' Each type code adds its own parameter set. Any other code sends only the shared
            ' parameters: booking list, category ID, the optional state and the user.
            Select Case rowCategory.Cells("ResourceCategoryTypeCode").Value.ToString
                Case "CAT", "RSO"
                    prm.Add("@ServiceID", SqlDbType.Int).Value = Me.cboAddBookingDetailService.SelectedValue
                    prm.Add("@ServiceStartTime", SqlDbType.DateTime).Value = Me.timAddBookingDetailStartTime.TimeSelected
                    ' The end time is left out when it is unset (the DateTime default) or equals
                    ' #1/2/1900#. In that case the procedure receives no @ServiceEndTime at all.
                    If Me.timAddBookingDetailEndTime.TimeSelected <> Nothing AndAlso Me.timAddBookingDetailEndTime.TimeSelected <> #1/2/1900# Then
                        prm.Add("@ServiceEndTime", SqlDbType.DateTime).Value = Me.timAddBookingDetailEndTime.TimeSelected
                    End If
                    prm.Add("@ServiceEstimatedCount", SqlDbType.Int).Value = Me.txtAddBookingDetailEstimatedCount.Value
                    prm.Add("@ServiceGuaranteedCount", SqlDbType.Int).Value = Me.txtAddBookingDetailGuaranteedCount.Value
                    prm.Add("@ServiceActualCount", SqlDbType.Int).Value = Me.txtAddBookingDetailActualCount.Value
                    prm.Add("@ResourceList", SqlDbType.NVarChar).Value = Me.dstResources.GetXml
                    prm.Add("@SelectionList", SqlDbType.NVarChar).Value = Me.dstSelections.GetXml
                    ' @Reviewed is sent only when the EVReserve license key is present; otherwise
                    ' the procedure gets no value for it.
                    If Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.EVReserve) Then
                        prm.Add("@Reviewed", SqlDbType.Bit).Value = Me.chkReviewed.Checked
                    End If

                Case "RES"
                    prm.Add("@ResourceList", SqlDbType.NVarChar).Value = Me.dstResources.GetXml
                    prm.Add("@SelectionList", SqlDbType.NVarChar).Value = Me.dstSelections.GetXml
                    If Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.EVReserve) Then
                        prm.Add("@Reviewed", SqlDbType.Bit).Value = Me.chkReviewed.Checked
                    End If

                Case "ACT"
                    prm.Add("@ActivityStartTime", SqlDbType.DateTime).Value = Me.timActivitiesStartTime.TimeSelected
                    prm.Add("@ActivityEndTime", SqlDbType.DateTime).Value = Me.timActivitiesEndTime.TimeSelected
                    prm.Add("@Description", SqlDbType.NVarChar).Value = Me.txtActivity.Text
                    ' CInt on a Boolean gives -1 for True and 0 for False, so @Internal receives
                    ' -1 when the box is checked.
                    prm.Add("@Internal", SqlDbType.Int).Value = CInt(Me.chkInternalActivity.Checked)
                    prm.Add("@Notes", SqlDbType.NVarChar).Value = Me.txtNotesActivity.Text

                Case "ATT"
                    ' Rows whose Name is null or blank are collected first and removed in a second
                    ' loop. Removing them inside the For Each over Rows would change the
                    ' collection being enumerated. The grid's placeholder new row is skipped.
                    Dim lstRows As New List(Of DataGridViewRow)
                    Dim row As DataGridViewRow
                    For Each row In Me.dgvAttendees.Rows
                        If Not row.IsNewRow AndAlso Globals.Functions.Nz(row.Cells("Name").Value, String.Empty) = String.Empty Then
                            lstRows.Add(row)
                        End If
                    Next
                    For Each rowRemove As DataGridViewRow In lstRows
                        Me.dgvAttendees.Rows.Remove(rowRemove)
                    Next
                    ' Commits the removals on the table behind the grid, clearing their row
                    ' states, before the attendee XML is built.
                    CType(Me.dgvAttendees.DataSource, DataView).Table.AcceptChanges()
                    prm.Add("@AttendeeList", SqlDbType.NVarChar).Value = Me.dstAttendees.GetXml

                Case "NOT"
                    prm.Add("@Sequence", SqlDbType.Int).Value = Me.txtSequenceNote.Value
                    prm.Add("@Internal", SqlDbType.Int).Value = CInt(Me.chkInternalNotes.Checked)
                    prm.Add("@Notes", SqlDbType.NVarChar).Value = Me.txtNotesNote.Text

                Case "ROM"
                    prm.Add("@Sequence", SqlDbType.Int).Value = Me.txtSequenceRoom.Value
                    prm.Add("@Notes", SqlDbType.NVarChar).Value = Me.txtNotesRoom.Text
                    prm.Add("@PricingMethodID", SqlDbType.Int).Value = Me.cboPricingMethodRoom.SelectedValue
                    prm.Add("@DiscountPercent", SqlDbType.Real).Value = Me.txtDiscountPercentRoom.Value
                    prm.Add("@UnitPrice", SqlDbType.Money).Value = Me.txtUnitPriceRoom.Value
                    prm.Add("@MinCharge", SqlDbType.Money).Value = Me.txtMinimumChargeRoom.Value
                    prm.Add("@MaxCharge", SqlDbType.Money).Value = Me.txtMaxChargeRoom.Value
                    prm.Add("@HalfDayPrice", SqlDbType.Money).Value = Me.txtHalfDayPriceRoom.Value
                    prm.Add("@FullDayPrice", SqlDbType.Money).Value = Me.txtFullDayPriceRoom.Value
                    prm.Add("@FlatAmount", SqlDbType.Money).Value = Me.txtFlatAmountRoom.Value
                    prm.Add("@Hours", SqlDbType.SmallMoney).Value = Me.txtHoursRoom.Value
            End Select

            ' @StateID is added whenever the category's UseStates cell is True, whatever its type
            ' code.
            If CType(rowCategory.Cells("UseStates").Value, Boolean) Then
                prm.Add("@StateID", SqlDbType.Int).Value = Me.cboState.SelectedValue
            End If

            prm.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
            dac.Execute("tellera_RES_NavigatorTools_AddBookingDetails", prm)
            ' Runs only if Execute did not throw; a failed insert goes straight to the error
            ' handler.
            Me.ItemsAddedUpdateERS()
            Return (True)

        Catch ex As Exception
            Globals.Functions.ErrorHandler(ex)
        Finally
            If dac IsNot Nothing Then
                dac.Dispose()
            End If
        End Try

    End Function

    ''' <summary>
    ''' Each date mode adds its own extra parameter: a day count for forward or backward moves, a
    ''' date for MoveSpecific, and nothing for any other mode. The returned view replaces
    ''' dvwResults, which the video conference pass then extends.
    ''' </summary>
    Private Sub ChangeBookingDateTime()
        Try
            Dim dac As New Common.DataAccessComponent
            Dim prm As SqlClient.SqlParameterCollection = dac.ParameterCollection
            prm.Add("@BookingList", SqlDbType.NVarChar).Value = Me.GetItems(ItemType.Bookings)
            prm.Add("@ChangeDateMode", SqlDbType.Int).Value = Me.cboChangeBookingDate.SelectedValue
            prm.Add("@ChangeTimeMode", SqlDbType.Int).Value = Me.cboChangeBookingTime.SelectedValue
            Select Case CType(Me.cboChangeBookingDate.SelectedValue, DateChangeType)
                Case DateChangeType.MoveForward, DateChangeType.MoveBackward
                    prm.Add("@NumberOfDays", SqlDbType.Int).Value = Me.txtNumberOfDays.Value
                Case DateChangeType.MoveSpecific
                    prm.Add("@SpecificDate", SqlDbType.DateTime).Value = Me.calBookingDate.DateSelected
            End Select
            Dim blnStandardChangeType As Boolean
            Dim iMoveToMinutes As Integer
            ' blnStandardChangeType becomes True for the six relative moves and MoveSpecific. It
            ' stays False for SetSetupTeardown and any other mode, so the service order adjustment
            ' prompt is offered only when the time itself moves.
            Select Case CType(Me.cboChangeBookingTime.SelectedValue, TimeChangeType)
                Case TimeChangeType.MoveAllBackward, TimeChangeType.MoveAllForward, TimeChangeType.MoveStartTimeBackward,
                    TimeChangeType.MoveStartTimeForward, TimeChangeType.MoveEndTimeBackward, TimeChangeType.MoveEndTimeForward
                    ' Any selection other than "Hours" is treated as minutes.
                    If Me.cboHoursMinutes.SelectedItem = "Hours" Then
                        ' For example, 1.5 hours gives 90 minutes. A fractional result is rounded
                        ' by the Integer conversion.
                        iMoveToMinutes = CType((Me.txtNumberOfHoursMinutes.Value * 60), Integer)
                    Else
                        iMoveToMinutes = CType(Me.txtNumberOfHoursMinutes.Value, Integer)
                    End If
                    prm.Add("@NumberOfMinutes", SqlDbType.Int).Value = iMoveToMinutes
                    blnStandardChangeType = True

                Case TimeChangeType.MoveSpecific
                    prm.Add("@TimeBookingStart", SqlDbType.DateTime).Value = Me.timReservedStart.TimeSelected
                    prm.Add("@TimeBookingEnd", SqlDbType.DateTime).Value = Me.timReservedEnd.TimeSelected
                    prm.Add("@TimeEventStart", SqlDbType.DateTime).Value = Me.timEventStart.TimeSelected
                    prm.Add("@TimeEventEnd", SqlDbType.DateTime).Value = Me.timEventEnd.TimeSelected
                    prm.Add("@TimeZoneID", SqlDbType.Int).Value = Me.cboTimeZone.SelectedValue
                    blnStandardChangeType = True

                Case TimeChangeType.SetSetupTeardown
                    ' CInt yields -1 or 0 here, which the Bit parameter takes as true or false.
                    ' Setup and teardown minutes are sent only for boxes that are checked, using
                    ' the same hours-to-minutes conversion.
                    prm.Add("@AddSetup", SqlDbType.Bit).Value = CInt(Me.chkSetup.Checked)
                    prm.Add("@AddTeardown", SqlDbType.Bit).Value = CInt(Me.chkTeardown.Checked)
                    If chkSetup.Checked Then
                        If Me.cboSetupHoursMinutes.SelectedItem = "Hours" Then
                            iMoveToMinutes = CType((Me.txtSetupHoursMinutes.Value * 60), Integer)
                        Else
                            iMoveToMinutes = CType(Me.txtSetupHoursMinutes.Value, Integer)
                        End If
                        prm.Add("@SetupMinutes", SqlDbType.Int).Value = iMoveToMinutes
                    End If
                    If chkTeardown.Checked Then
                        If Me.cboTeardownHoursMinutes.SelectedItem = "Hours" Then
                            iMoveToMinutes = CType((Me.txtTeardownHoursMinutes.Value * 60), Integer)
                        Else
                            iMoveToMinutes = CType(Me.txtTeardownHoursMinutes.Value, Integer)
                        End If
                        prm.Add("@TeardownMinutes", SqlDbType.Int).Value = iMoveToMinutes
                    End If
            End Select

            prm.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
            prm.Add("@Source", SqlDbType.Int).Value = Common.Constants.NotificationSource.None
            prm.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID

            ' The check runs only when the setting is on and the change mode moves times.
            If Variables.TELLERASettings.AutoAdjustServiceOrderTimes Then
                If blnStandardChangeType Then
                    Dim prmCheck As SqlClient.SqlParameterCollection = dac.ParameterCollection
                    prmCheck.Add("@BookingList", SqlDbType.NVarChar).Value = Me.GetItems(ItemType.Bookings)
                    prmCheck.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
                    Dim dstServiceOrders As DataSet = dac.RetrieveDataset("tellera_RES_AdjustableServiceOrders", prmCheck)
                    ' The prompt reports the row count as the number of service orders. Only a Yes
                    ' adds @AutoAdjustServiceOrderTimes; a No, or no rows at all, leaves it
                    ' absent.
                    If dstServiceOrders.Tables(0).Rows.Count > 0 Then
                        Dim strMessage = "Event Time has changed and these Bookings have a total of " & dstServiceOrders.Tables(0).Rows.Count & " Service Order(s). Do you want Service Time(s) automatically adjusted?"
                        If MessageBox.Show(strMessage, "Adjust Service Order Time(s)", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                            prm.Add("@AutoAdjustServiceOrderTimes", SqlDbType.Bit).Value = 1
                        End If
                    End If
                End If
            End If
            ' The view returned here is the one whose table later receives the video conference
            ' result rows.
            Me.dvwResults = dac.Retrieve("tellera_RES_NavigatorTools_ChangeBooking_DateTime", "Date, Start, Room", prm)

            If Variables.TELLERASettings.KeepVideoConferenceBookingsTogether Then
                Me.ChangeBookingDateTimeVC(dvwResults)
            End If

            dac.Dispose()
            dac = Nothing
            prm = Nothing

        Catch ex As Exception
            Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only selected grid rows flagged VCHost are touched. Each is loaded, shifted in memory by the
    ''' same day and minute amounts the procedure was asked to apply, then saved. A failed save is
    ''' recorded in its result row with the exception message, and the loop continues with the next
    ''' host.
    ''' </summary>
    Private Sub ChangeBookingDateTimeVC(ByRef dvwResults As DataView)
        Try
            Dim row As DataGridViewRow
            For Each row In Me.dgvItems.SelectedRows
                If CType(row.Cells("VCHost").Value, Boolean) Then
                    Dim objBooking As Booking = New Booking
                    objBooking.Load(CType(row.Cells("ID").Value, Integer))

                    'Apply date change to host booking.
                    Dim iDayChange As Integer
                    Select Case CType(Me.cboChangeBookingDate.SelectedValue, DateChangeType)
                        Case DateChangeType.MoveBackward
                            iDayChange = CType(-1 * Me.txtNumberOfDays.Value, Integer)
                        Case DateChangeType.MoveForward
                            iDayChange = CType(Me.txtNumberOfDays.Value, Integer)
                        Case DateChangeType.MoveSpecific
                            ' Counts days from the booking's start date to the chosen date. For
                            ' example, a start on the 10th and a chosen date of the 13th gives 3;
                            ' a chosen date before the start gives a negative count.
                            iDayChange = CType(DateDiff(DateInterval.Day, Common.Functions.DateOnly(objBooking.TimeBookingStart), Me.calBookingDate.DateSelected), Integer)
                    End Select
                    ' Comparing to Nothing here compares to 0. A zero shift, or a date mode not
                    ' listed above, skips AddDaysToBooking.
                    If iDayChange <> Nothing Then
                        Me.AddDaysToBooking(objBooking, iDayChange)
                    End If

                    Dim iMinutesChange As Integer
                    ' The minute amount is computed for every mode, but only the six relative
                    ' cases below use it.
                    If Me.cboHoursMinutes.SelectedItem = "Hours" Then
                        iMinutesChange = CType((Me.txtNumberOfHoursMinutes.Value * 60), Integer)
                    Else
                        iMinutesChange = CType(Me.txtNumberOfHoursMinutes.Value, Integer)
                    End If
                    Select Case CType(Me.cboChangeBookingTime.SelectedValue, TimeChangeType)
                        Case TimeChangeType.MoveAllBackward
                            Me.AddAllMinutesToBooking(objBooking, iMinutesChange * -1)
                        Case TimeChangeType.MoveAllForward
                            Me.AddAllMinutesToBooking(objBooking, iMinutesChange)
                        Case TimeChangeType.MoveEndTimeBackward
                            Me.AddEndMinutesToBooking(objBooking, iMinutesChange * -1)
                        Case TimeChangeType.MoveEndTimeForward
                            Me.AddEndMinutesToBooking(objBooking, iMinutesChange)
                        Case TimeChangeType.MoveStartTimeBackward
                            Me.AddStartMinutesToBooking(objBooking, iMinutesChange * -1)
                        Case TimeChangeType.MoveStartTimeForward
                            Me.AddStartMinutesToBooking(objBooking, iMinutesChange)
                        Case TimeChangeType.MoveSpecific
                            'Not handled here. Setting same time for all video conference bookings will cause time issues.
                        Case TimeChangeType.SetSetupTeardown
                            'This will be handled outside the cursor because all bookings will change i.e. setup and/or teardown will be added
                    End Select

                    ' Every host booking is saved and reported, including those where only the
                    ' date, or nothing, changed.
                    Try
                        objBooking.Save()
                        Me.AddVCTimeChangeResult(dvwResults, row, objBooking, True, "Change Successful")
                    Catch ex As Exception
                        Me.AddVCTimeChangeResult(dvwResults, row, objBooking, False, ex.Message)
                    End Try
                End If

            Next

        Catch ex As Exception
            Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shifts all four booking and event times by the same number of days, so both durations stay
    ''' the same.
    ''' </summary>
    Private Sub AddDaysToBooking(ByRef objBooking As Booking, ByVal intNumberOfDays As Integer)
        objBooking.TimeBookingStart = objBooking.TimeBookingStart.AddDays(intNumberOfDays)
        objBooking.TimeBookingEnd = objBooking.TimeBookingEnd.AddDays(intNumberOfDays)
        objBooking.TimeEventStart = objBooking.TimeEventStart.AddDays(intNumberOfDays)
        objBooking.TimeEventEnd = objBooking.TimeEventEnd.AddDays(intNumberOfDays)
    End Sub

    ''' <summary>
    ''' For example, +30 moves start and end each 30 minutes later, keeping the length; -30 moves
    ''' both earlier.
    ''' </summary>
    Private Sub AddAllMinutesToBooking(ByRef objBooking As Booking, ByVal intNumberOfMinutes As Integer)
        Me.AddStartMinutesToBooking(objBooking, intNumberOfMinutes)
        Me.AddEndMinutesToBooking(objBooking, intNumberOfMinutes)
    End Sub

    ''' <summary>
    ''' Moves only the start times, so the length changes. Moving the start 30 minutes forward
    ''' shortens the booking and the event by 30 minutes.
    ''' </summary>
    Private Sub AddStartMinutesToBooking(ByRef objBooking As Booking, ByVal intNumberOfMinutes As Integer)
        objBooking.TimeBookingStart = objBooking.TimeBookingStart.AddMinutes(intNumberOfMinutes)
        objBooking.TimeEventStart = objBooking.TimeEventStart.AddMinutes(intNumberOfMinutes)
    End Sub

    ''' <summary>
    ''' Moves only the end times; a positive value lengthens the booking and the event, and a
    ''' negative one shortens them.
    ''' </summary>
    Private Sub AddEndMinutesToBooking(ByRef objBooking As Booking, ByVal intNumberOfMinutes As Integer)
        objBooking.TimeBookingEnd = objBooking.TimeBookingEnd.AddMinutes(intNumberOfMinutes)
        objBooking.TimeEventEnd = objBooking.TimeEventEnd.AddMinutes(intNumberOfMinutes)
    End Sub

    ''' <summary>
    ''' The results table must already have every column named here, or the assignments throw. Date
    ''' and Start both take the booking start time. The time zone is read from the grid's TimeZone
    ''' cell and written to the "Time Zone" column.
    ''' </summary>
    Private Sub AddVCTimeChangeResult(ByRef dvwResults As DataView, ByVal r As DataGridViewRow, ByVal objBooking As Booking,
                                      ByVal blnChanged As Boolean, ByVal strResults As String)
        Dim row As DataRow = CType(dvwResults.Table.NewRow, DataRow)
        row("ID") = r.Cells("ID").Value
        row("Date") = objBooking.TimeBookingStart
        row("Start") = objBooking.TimeBookingStart
        row("End") = objBooking.TimeBookingEnd
        row("Building") = r.Cells("Building").Value
        row("Room") = r.Cells("Room").Value
        row("Time Zone") = r.Cells("TimeZone").Value
        row("Event") = r.Cells("Event").Value
        row("Status") = r.Cells("Status").Value
        row("Changed") = blnChanged
        row("Results") = strResults
        dvwResults.Table.Rows.Add(row)
    End Sub
#End Region
End Class
