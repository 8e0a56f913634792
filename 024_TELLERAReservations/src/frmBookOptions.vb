''' <summary>
''' Edits the current user's booking grid options. FillForm copies them from TELLERAUser on load,
''' SaveOptions writes them back on OK, and Cancel closes without writing anything.
''' </summary>
Public Class frmBookOptions

    ''' <summary>
    ''' Filling the controls from TELLERAUser here sets radio and check box states, which fires the
    ''' CheckedChanged handlers below before the form is shown. By the time the form appears, the
    ''' dependent controls already agree with the loaded values.
    ''' </summary>
    Private Sub frmBookOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

    ''' <summary>
    ''' The designer gives this button DialogResult.Cancel, so the caller sees Cancel and TELLERAUser
    ''' is left untouched.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        SaveOptions()

    End Sub

    ''' <summary>
    ''' The label's BackColor is where the chosen highlight colour is held, and SaveOptions reads it
    ''' from there. Seeding the dialog with it makes the picker open on the current colour. If the
    ''' picker is cancelled, the label and the saved colour stay as they were.
    ''' </summary>
    Private Sub btnHighlightColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHighlightColor.Click
        Try
            clrHighlight.Color = lblHighlightColor.BackColor
            If clrHighlight.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                lblHighlightColor.BackColor = clrHighlight.Color
            End If
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fires when the user toggles the box and also when FillForm assigns a value that differs from
    ''' the current state.
    ''' </summary>
    Private Sub chkHighlightRooms_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHighlightRooms.CheckedChanged
        SetHighlightRoomsCheckBox()
    End Sub

    ''' <summary>
    ''' Shared by all three colour-basis radios. Each switch raises this twice, once for the radio
    ''' being unchecked and once for the one being checked. SetInnerColorCheckbox reads only the
    ''' current states, so the second call settles the result.
    ''' </summary>
    Private Sub rdoStatus_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoStatus.CheckedChanged, rdoEventType.CheckedChanged, rdoCheckInStatus.CheckedChanged
        SetInnerColorCheckbox()
    End Sub

#Region "Methods"

    ''' <summary>
    ''' Copies every booking option from TELLERAUser into the controls and relabels captions with
    ''' the site's own terms from TELLERASettings. Each Select Case below has no Case Else. A stored
    ''' value outside the listed cases leaves every radio in that group as the designer set it.
    ''' </summary>
    Private Sub FillForm()
        Try

            Me.cboRefreshBook.DataSource = Common.LocalList.BookRefreshTimes

            ' Captions are built from configurable singular and plural titles. For example, a
            ' BuildingTitleSingular of "Site" gives "Show '(all)' in Site List".
            chkShowAllBuilding.Text = "Show '(all)' in " & Common.Globals.Variables.TELLERASettings.BuildingTitleSingular & " List"
            rdoGroup.Text = Common.Globals.Variables.TELLERASettings.GroupTitleSingular
            chkStartupAlwaysPrompt.Text = "Always Prompt For " & Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " Filter On Startup"
            gbRoomDisplay.Text = Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " Display"
            gbBuildingDisplay.Text = Common.Globals.Variables.TELLERASettings.BuildingTitleSingular & " Display"
            rdoRoomCode.Text = Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " Code"
            rdoRoomDescription.Text = Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " Description"
            rdoBuildingCode.Text = Common.Globals.Variables.TELLERASettings.BuildingTitleSingular & " Code"
            rdoBuildingDescription.Text = Common.Globals.Variables.TELLERASettings.BuildingTitleSingular & " Description"
            gbRoomsWithoutBookings.Text = Common.Globals.Variables.TELLERASettings.RoomTitlePlural & " Without Bookings"
            chkHighlightRooms.Text = "Highlight " & Common.Globals.Variables.TELLERASettings.RoomTitlePlural & ":"
            ' The time picker uses the user's own time format, so the start hour appears the way
            ' times do elsewhere for this user.
            timStartTime.TimeFormat = Common.Globals.Variables.TELLERAUser.FormatTime

            gbMaxRooms.Text = "Maximum No. " & Common.Globals.Variables.TELLERASettings.RoomTitlePlural

            ' The stored start hour is a whole number of hours. Adding it to the date from
            ' GetTodayOffSet gives a time the picker can show. For example, a BookStartHour of 9
            ' gives that date plus nine hours.
            Dim today As Date = Common.Functions.GetTodayOffSet
            timStartTime.TimeSelected = today.AddHours(Common.Globals.Variables.TELLERAUser.BookStartHour)
            cboRefreshBook.SelectedValue = Common.Globals.Variables.TELLERAUser.BookRefreshTime
            chkShowAllBuilding.Checked = Common.Globals.Variables.TELLERAUser.BookViewAllBuildings
            chkStartupGoToToday.Checked = Common.Globals.Variables.TELLERAUser.BookStartupGoToToday
            chkStartupAlwaysPrompt.Checked = Common.Globals.Variables.TELLERAUser.BookStartupAlwaysPrompt
            chkHideCurrentTimeLine.Checked = Common.Globals.Variables.TELLERAUser.BookHideCurrentTimeLine
            chkShowCapacity.Checked = Common.Globals.Variables.TELLERAUser.BookShowCapacity
            chkHideBookingShadow.Checked = Common.Globals.Variables.TELLERAUser.BookHideBookingShadow

            ' This is forced visible on every load, whatever the designer state, so check-in
            ' status can always be chosen as a colour basis.
            rdoCheckInStatus.Visible = True

            Select Case Common.Globals.Variables.TELLERAUser.BookDisplayText
                Case Common.Constants.BookDisplayText.EventName
                    rdoEventName.Checked = True
                Case Common.Constants.BookDisplayText.Group
                    rdoGroup.Checked = True
                Case Common.Constants.BookDisplayText.SetupType
                    rdoSetupType.Checked = True
            End Select

            Select Case Common.Globals.Variables.TELLERAUser.BookDisplayTimeInterval
                Case 5
                    rdoFiveMinutes.Checked = True
                Case 10
                    rdoTenMinutes.Checked = True
                Case 15
                    rdoFifteenMinutes.Checked = True
            End Select

            chkShowInnerColor.Checked = Common.Globals.Variables.TELLERAUser.BookBookingShowInnerColor

            ' Setting one of these radios fires rdoStatus_CheckedChanged only if its state
            ' actually changes. If the designer already had the matching radio checked,
            ' SetInnerColorCheckbox is not run from here, and the inner-colour box keeps its
            ' designer text and visibility.
            Select Case Common.Globals.Variables.TELLERAUser.BookBookingColorsBasedOn
                Case Common.Constants.BookBookingColorsBasedOn.Status
                    rdoStatus.Checked = True
                Case Common.Constants.BookBookingColorsBasedOn.EventType
                    rdoEventType.Checked = True
                Case Common.Constants.BookBookingColorsBasedOn.CheckInStatus
                    rdoCheckInStatus.Checked = True
            End Select

            Select Case Common.Globals.Variables.TELLERAUser.BookRoomDisplay
                Case Common.Constants.RoomDisplay.RoomCode
                    rdoRoomCode.Checked = True
                Case Common.Constants.RoomDisplay.RoomDescription
                    rdoRoomDescription.Checked = True
            End Select

            Select Case Common.Globals.Variables.TELLERAUser.BookBuildingDisplay
                Case Common.Constants.BuildingDisplay.BuildingCode
                    rdoBuildingCode.Checked = True
                Case Common.Constants.BuildingDisplay.BuildingDescription
                    rdoBuildingDescription.Checked = True
            End Select

            chkHighlightRooms.Checked = Common.Globals.Variables.TELLERAUser.BookHighlightEmptyRooms
            lblHighlightColor.BackColor = Common.Globals.Variables.TELLERAUser.BookHighlightEmptyRoomsColor
            chkHighlightRoomsBookedSpaceStatusOnly.Checked = Common.Globals.Variables.TELLERAUser.BookHighlightEmptyRoomsBookedSpaceOnly

            ' The tooltip list is filled only from here. SetToolTipDisplay appends items without
            ' clearing the list, so it relies on running once per form.
            SetToolTipDisplay()

            ' Only these four counts map to a radio. Any other stored BookMaxRooms leaves the
            ' group as designed, and SaveOptions keeps the stored value unless the user picks one.
            Select Case Common.Globals.Variables.TELLERAUser.BookMaxRooms
                Case 100
                    rdoMaxRooms100.Checked = True
                Case 250
                    rdoMaxRooms250.Checked = True
                Case 500
                    rdoMaxRooms500.Checked = True
                Case 750
                    rdoMaxRooms750.Checked = True
            End Select

            SetHighlightRoomsCheckBox()

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds one checked list item per tooltip field. The text of each item is the key that
    ''' SaveOptions uses to find the matching TELLERAUser property, so every caption here must be
    ''' spelled the same way in the Select Case there.
    ''' </summary>
    Private Sub SetToolTipDisplay()
        Try
            ' Items.Add returns the new ListViewItem, so its Checked flag can be set in the same
            ' statement.
            lvwToolTipDisplay.Items.Add("Date").Checked = Common.Globals.Variables.TELLERAUser.BookTipShowDate
            lvwToolTipDisplay.Items.Add(Common.Globals.Variables.TELLERASettings.BuildingTitleSingular).Checked = Common.Globals.Variables.TELLERAUser.BookTipShowBuilding
            lvwToolTipDisplay.Items.Add(Common.Globals.Variables.TELLERASettings.RoomTitleSingular).Checked = Common.Globals.Variables.TELLERAUser.BookTipShowRoom
            lvwToolTipDisplay.Items.Add(Common.Globals.Variables.TELLERASettings.GroupTitleSingular).Checked = Common.Globals.Variables.TELLERAUser.BookTipShowGroup
            lvwToolTipDisplay.Items.Add("Event Name").Checked = Common.Globals.Variables.TELLERAUser.BookTipShowEventName
            lvwToolTipDisplay.Items.Add("Reserved Time").Checked = Common.Globals.Variables.TELLERAUser.BookTipShowReservedTime
            lvwToolTipDisplay.Items.Add("Event Time").Checked = Common.Globals.Variables.TELLERAUser.BookTipShowEventTime
            lvwToolTipDisplay.Items.Add("Setup Information").Checked = Common.Globals.Variables.TELLERAUser.BookTipShowSetup
            lvwToolTipDisplay.Items.Add("Status").Checked = Common.Globals.Variables.TELLERAUser.BookTipShowStatus
            lvwToolTipDisplay.Items.Add("Reservation ID").Checked = Common.Globals.Variables.TELLERAUser.BookTipShowReservationID
            lvwToolTipDisplay.Items.Add("Booking ID").Checked = Common.Globals.Variables.TELLERAUser.BookTipShowBookingID
            ' The contact captions join the configurable contact titles with a fixed suffix. For
            ' example, a FirstContactTitle of "Host" produces "Host Phone". SaveOptions rebuilds
            ' the same text to match it.
            lvwToolTipDisplay.Items.Add(Common.Globals.Variables.TELLERASettings.FirstContactTitle & " Name").Checked = Common.Globals.Variables.TELLERAUser.BookTipShowContactName
            lvwToolTipDisplay.Items.Add(Common.Globals.Variables.TELLERASettings.FirstContactTitle & " Phone").Checked = Common.Globals.Variables.TELLERAUser.BookTipShowContactPhone
            lvwToolTipDisplay.Items.Add(Common.Globals.Variables.TELLERASettings.FirstContactTitle & " Fax").Checked = Common.Globals.Variables.TELLERAUser.BookTipShowContactFax
            lvwToolTipDisplay.Items.Add(Common.Globals.Variables.TELLERASettings.FirstContactTitle & " Email Address").Checked = Common.Globals.Variables.TELLERAUser.BookTipShowContactEmailAddress
            lvwToolTipDisplay.Items.Add(Common.Globals.Variables.TELLERASettings.SecondContactTitle & " Name").Checked = Common.Globals.Variables.TELLERAUser.BookTipShowAltContactName
            lvwToolTipDisplay.Items.Add(Common.Globals.Variables.TELLERASettings.SecondContactTitle & " Phone").Checked = Common.Globals.Variables.TELLERAUser.BookTipShowAltContactPhone
            lvwToolTipDisplay.Items.Add(Common.Globals.Variables.TELLERASettings.SecondContactTitle & " Fax").Checked = Common.Globals.Variables.TELLERAUser.BookTipShowAltContactFax
            lvwToolTipDisplay.Items.Add(Common.Globals.Variables.TELLERASettings.SecondContactTitle & " Email Address").Checked = Common.Globals.Variables.TELLERAUser.BookTipShowAltContactEmailAddress
            lvwToolTipDisplay.Items.Add(Common.Globals.Variables.TELLERASettings.BillingReferenceTitleSingular).Checked = Common.Globals.Variables.TELLERAUser.BookTipShowBillingReference
            lvwToolTipDisplay.Items.Add("Service Orders Exist").Checked = Common.Globals.Variables.TELLERAUser.BookTipShowServiceOrdersExist
            lvwToolTipDisplay.Items.Add("Event Type").Checked = Common.Globals.Variables.TELLERAUser.BookTipShowEventType
            lvwToolTipDisplay.Items.Add(Common.Globals.Variables.TELLERASettings.EventCoordinatorTitle).Checked = Common.Globals.Variables.TELLERAUser.BookTipShowEventCoordinator
            lvwToolTipDisplay.Items.Add(Common.Globals.Variables.TELLERASettings.SalespersonTitle).Checked = Common.Globals.Variables.TELLERAUser.BookTipShowSalesperson

            ' The appointment item is listed only when the licence keys include CalenderLink.
            ' Without that key the item never exists, so SaveOptions leaves
            ' BookTipShowOutlookAppointment at its stored value.
            If Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(Common.LicenseEnums.LicenseKey.CalenderLink) = True Then
                lvwToolTipDisplay.Items.Add("Outlook Appointment").Checked = Common.Globals.Variables.TELLERAUser.BookTipShowOutlookAppointment
            End If

            lvwToolTipDisplay.Items.Add("First Booking").Checked = Common.Globals.Variables.TELLERAUser.BookTipShowFirstBooking
            lvwToolTipDisplay.Items.Add("Last Booking").Checked = Common.Globals.Variables.TELLERAUser.BookTipShowLastBooking
            lvwToolTipDisplay.Items.Add("Total No. Bookings").Checked = Common.Globals.Variables.TELLERAUser.BookTipShowTotalBookings


        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Validates the input, then writes every control back into TELLERAUser and closes with
    ''' DialogResult OK. Any failure is routed to ErrorHandler and the form stays open.
    ''' </summary>
    Private Sub SaveOptions()
        Try
            ' An unset Date compares equal to Nothing, and 1/1/1900 is also treated as empty. The
            ' throw happens before any assignment, so this path changes nothing in TELLERAUser.
            ' The exception carries TELLERAException as its inner exception and goes to the Catch
            ' below.
            If timStartTime.TimeSelected = Nothing OrElse timStartTime.TimeSelected = #1/1/1900# Then
                Throw New Exception("Start Hour is required.", Common.Globals.Variables.TELLERAException)
            End If

            If cboRefreshBook.CheckValueSelected = Common.Constants.EMSIDNothing Then
                cboRefreshBook.SelectedValue = Common.Constants.BookRefreshTime.none
            End If

            ' Only the hour is kept, and minutes are dropped. For example, a picked time of 08:45
            ' saves 8, and FillForm later shows it as 08:00.
            Common.Globals.Variables.TELLERAUser.BookStartHour = timStartTime.TimeSelected.Hour
            Common.Globals.Variables.TELLERAUser.BookRefreshTime = cboRefreshBook.SelectedValue

            Common.Globals.Variables.TELLERAUser.BookViewAllBuildings = chkShowAllBuilding.Checked
            Common.Globals.Variables.TELLERAUser.BookStartupGoToToday = chkStartupGoToToday.Checked
            Common.Globals.Variables.TELLERAUser.BookStartupAlwaysPrompt = chkStartupAlwaysPrompt.Checked
            Common.Globals.Variables.TELLERAUser.BookHideCurrentTimeLine = chkHideCurrentTimeLine.Checked
            Common.Globals.Variables.TELLERAUser.BookShowCapacity = chkShowCapacity.Checked
            Common.Globals.Variables.TELLERAUser.BookHideBookingShadow = chkHideBookingShadow.Checked


            ' These ElseIf chains have no Else. If no radio in a group is checked, the stored
            ' value for that group is left as it was.
            If rdoEventName.Checked Then
                Common.Globals.Variables.TELLERAUser.BookDisplayText = Common.Constants.BookDisplayText.EventName
            ElseIf rdoGroup.Checked Then
                Common.Globals.Variables.TELLERAUser.BookDisplayText = Common.Constants.BookDisplayText.Group
            ElseIf rdoSetupType.Checked Then
                Common.Globals.Variables.TELLERAUser.BookDisplayText = Common.Constants.BookDisplayText.SetupType
            End If

            If rdoFiveMinutes.Checked Then
                Common.Globals.Variables.TELLERAUser.BookDisplayTimeInterval = 5
            ElseIf rdoTenMinutes.Checked Then
                Common.Globals.Variables.TELLERAUser.BookDisplayTimeInterval = 10
            ElseIf rdoFifteenMinutes.Checked Then
                Common.Globals.Variables.TELLERAUser.BookDisplayTimeInterval = 15
            End If


            If rdoStatus.Checked Then
                Common.Globals.Variables.TELLERAUser.BookBookingColorsBasedOn = Common.Constants.BookBookingColorsBasedOn.Status
            ElseIf rdoEventType.Checked Then
                Common.Globals.Variables.TELLERAUser.BookBookingColorsBasedOn = Common.Constants.BookBookingColorsBasedOn.EventType
            ElseIf rdoCheckInStatus.Checked Then
                Common.Globals.Variables.TELLERAUser.BookBookingColorsBasedOn = Common.Constants.BookBookingColorsBasedOn.CheckInStatus
            End If

            Common.Globals.Variables.TELLERAUser.BookBookingShowInnerColor = chkShowInnerColor.Checked

            ' Unlike the groups above, this one uses Else, so anything other than rdoRoomCode
            ' saves RoomDescription. This includes the case where neither radio is checked. The
            ' building group below follows the same rule.
            If rdoRoomCode.Checked Then
                Common.Globals.Variables.TELLERAUser.BookRoomDisplay = Common.Constants.RoomDisplay.RoomCode
            Else
                Common.Globals.Variables.TELLERAUser.BookRoomDisplay = Common.Constants.RoomDisplay.RoomDescription
            End If

            If rdoBuildingCode.Checked Then
                Common.Globals.Variables.TELLERAUser.BookBuildingDisplay = Common.Constants.BuildingDisplay.BuildingCode
            Else
                Common.Globals.Variables.TELLERAUser.BookBuildingDisplay = Common.Constants.BuildingDisplay.BuildingDescription
            End If

            ' The colour is saved even when highlighting is off. The booked-space flag is False in
            ' that case, because SetHighlightRoomsCheckBox unchecks it.
            Common.Globals.Variables.TELLERAUser.BookHighlightEmptyRooms = chkHighlightRooms.Checked
            Common.Globals.Variables.TELLERAUser.BookHighlightEmptyRoomsColor = lblHighlightColor.BackColor
            Common.Globals.Variables.TELLERAUser.BookHighlightEmptyRoomsBookedSpaceOnly = chkHighlightRoomsBookedSpaceStatusOnly.Checked

            If rdoMaxRooms100.Checked Then
                Common.Globals.Variables.TELLERAUser.BookMaxRooms = 100
            ElseIf rdoMaxRooms250.Checked Then
                Common.Globals.Variables.TELLERAUser.BookMaxRooms = 250
            ElseIf rdoMaxRooms500.Checked Then
                Common.Globals.Variables.TELLERAUser.BookMaxRooms = 500
            ElseIf rdoMaxRooms750.Checked Then
                Common.Globals.Variables.TELLERAUser.BookMaxRooms = 750
            End If

            ' Each item is matched by its text, and Select Case takes the first Case that matches.
            ' If a configurable title equals a fixed label or another title, the earlier Case
            ' receives that item's state. The later property then keeps its old value, or is set
            ' from a second item with the same text. An item whose text matches no Case is
            ' ignored.
            For Each li As ListViewItem In lvwToolTipDisplay.Items
                Select Case li.Text
                    Case "Date"
                        Common.Globals.Variables.TELLERAUser.BookTipShowDate = li.Checked
                    Case Common.Globals.Variables.TELLERASettings.BuildingTitleSingular
                        Common.Globals.Variables.TELLERAUser.BookTipShowBuilding = li.Checked
                    Case Common.Globals.Variables.TELLERASettings.RoomTitleSingular
                        Common.Globals.Variables.TELLERAUser.BookTipShowRoom = li.Checked
                    Case Common.Globals.Variables.TELLERASettings.GroupTitleSingular
                        Common.Globals.Variables.TELLERAUser.BookTipShowGroup = li.Checked
                    Case "Event Name"
                        Common.Globals.Variables.TELLERAUser.BookTipShowEventName = li.Checked
                    Case "Reserved Time"
                        Common.Globals.Variables.TELLERAUser.BookTipShowReservedTime = li.Checked
                    Case "Event Time"
                        Common.Globals.Variables.TELLERAUser.BookTipShowEventTime = li.Checked
                    Case "Setup Information"
                        Common.Globals.Variables.TELLERAUser.BookTipShowSetup = li.Checked
                    Case "Status"
                        Common.Globals.Variables.TELLERAUser.BookTipShowStatus = li.Checked
                    Case "Reservation ID"
                        Common.Globals.Variables.TELLERAUser.BookTipShowReservationID = li.Checked
                    Case "Booking ID"
                        Common.Globals.Variables.TELLERAUser.BookTipShowBookingID = li.Checked
                    ' The contact captions are rebuilt here from the current settings. This
                    ' matches the list only while the contact titles are the same as when FillForm
                    ' ran.
                    Case Common.Globals.Variables.TELLERASettings.FirstContactTitle & " Name"
                        Common.Globals.Variables.TELLERAUser.BookTipShowContactName = li.Checked
                    Case Common.Globals.Variables.TELLERASettings.FirstContactTitle & " Phone"
                        Common.Globals.Variables.TELLERAUser.BookTipShowContactPhone = li.Checked
                    Case Common.Globals.Variables.TELLERASettings.FirstContactTitle & " Fax"
                        Common.Globals.Variables.TELLERAUser.BookTipShowContactFax = li.Checked
                    Case Common.Globals.Variables.TELLERASettings.FirstContactTitle & " Email Address"
                        Common.Globals.Variables.TELLERAUser.BookTipShowContactEmailAddress = li.Checked
                    Case Common.Globals.Variables.TELLERASettings.SecondContactTitle & " Name"
                        Common.Globals.Variables.TELLERAUser.BookTipShowAltContactName = li.Checked
                    Case Common.Globals.Variables.TELLERASettings.SecondContactTitle & " Phone"
                        Common.Globals.Variables.TELLERAUser.BookTipShowAltContactPhone = li.Checked
                    Case Common.Globals.Variables.TELLERASettings.SecondContactTitle & " Fax"
                        Common.Globals.Variables.TELLERAUser.BookTipShowAltContactFax = li.Checked
                    Case Common.Globals.Variables.TELLERASettings.SecondContactTitle & " Email Address"
                        Common.Globals.Variables.TELLERAUser.BookTipShowAltContactEmailAddress = li.Checked
                    Case Common.Globals.Variables.TELLERASettings.BillingReferenceTitleSingular
                        Common.Globals.Variables.TELLERAUser.BookTipShowBillingReference = li.Checked
                    Case "Service Orders Exist"
                        Common.Globals.Variables.TELLERAUser.BookTipShowServiceOrdersExist = li.Checked
                    Case "Event Type"
                        Common.Globals.Variables.TELLERAUser.BookTipShowEventType = li.Checked
                    Case Common.Globals.Variables.TELLERASettings.EventCoordinatorTitle
                        Common.Globals.Variables.TELLERAUser.BookTipShowEventCoordinator = li.Checked
                    Case Common.Globals.Variables.TELLERASettings.SalespersonTitle
                        Common.Globals.Variables.TELLERAUser.BookTipShowSalesperson = li.Checked
                    ' This Case is reached only when SetToolTipDisplay added the appointment item,
                    ' which depends on the licence key.
                    Case "Outlook Appointment"
                        Common.Globals.Variables.TELLERAUser.BookTipShowOutlookAppointment = li.Checked
                    Case "First Booking"
                        Common.Globals.Variables.TELLERAUser.BookTipShowFirstBooking = li.Checked
                    Case "Last Booking"
                        Common.Globals.Variables.TELLERAUser.BookTipShowLastBooking = li.Checked
                    Case "Total No. Bookings"
                        Common.Globals.Variables.TELLERAUser.BookTipShowTotalBookings = li.Checked
                End Select
            Next


            ' DialogResult becomes OK only after every value is written. An exception anywhere
            ' above skips this and keeps the dialog open, but values already assigned to
            ' TELLERAUser before the exception stay assigned.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Keeps the dependent highlight controls in step with chkHighlightRooms. It is called from
    ''' that box's CheckedChanged handler and again at the end of FillForm.
    ''' </summary>
    Private Sub SetHighlightRoomsCheckBox()
        Try
            If chkHighlightRooms.Checked Then
                chkHighlightRoomsBookedSpaceStatusOnly.Enabled = True
                btnHighlightColor.Enabled = True
            Else
                ' Clearing the box before disabling it means the hidden choice cannot be saved as
                ' True while highlighting is off.
                chkHighlightRoomsBookedSpaceStatusOnly.Checked = False
                chkHighlightRoomsBookedSpaceStatusOnly.Enabled = False
                btnHighlightColor.Enabled = False
            End If
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Relabels, shows or hides chkShowInnerColor according to the chosen colour basis. Its Checked
    ''' value is what SaveOptions stores as BookBookingShowInnerColor.
    ''' </summary>
    Private Sub SetInnerColorCheckbox()
        Try
            ' The box can be shown only when the data layer's PatchNumber reaches this threshold.
            ' Below it, the box is hidden for every basis but keeps its Checked value.
            Dim enableCheckBox As Boolean = (Common.DataAccessComponent.PatchNumber >= 201801301)

            If rdoStatus.Checked Then
                ' The outline shows the colour of whichever basis was not chosen. Status colours
                ' get an event type outline, and event type colours get a status outline.
                chkShowInnerColor.Text = "Show Event Type Color As Outline On Bookings"
                chkShowInnerColor.Visible = enableCheckBox
            ElseIf rdoEventType.Checked Then
                chkShowInnerColor.Text = "Show Status Color As Outline On Bookings"
                chkShowInnerColor.Visible = enableCheckBox
            Else
                ' For check-in status, or when no basis radio is checked, the box is unchecked as
                ' well as hidden, so False is saved.
                chkShowInnerColor.Checked = False
                chkShowInnerColor.Visible = False
            End If

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region


End Class
