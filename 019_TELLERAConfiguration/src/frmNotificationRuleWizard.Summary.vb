' Rebuilds a sentence-style summary of the notification rule being set up in the wizard, made of
' plain labels and link labels laid out in pnlNotify. SetNotificationRuleSummary clears the panel,
' then returns early unless the recipient settings and the settings for the chosen notification
' type are complete enough to describe. It then adds labels in reading order: recipients, "of",
' the notification type, optional service order filters, day sensitivity, rooms, statuses and
' event types, and sources. Each label is positioned from the labels placed before it, and the
' panel is made visible only when the method reaches its end. The label fields it assigns are
' shared by the whole form, and lblNotify is kept and re-added on every call.
#Region "Imports"
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Enums
Imports TELLERA.Common.Globals
Imports TELLERA.Common.LicenseEnums
Imports TELLERA.Common.Data
Imports TELLERA.Common.LocalData
Imports System.Text.RegularExpressions
Imports TELLERA.SqlDtos

#End Region

Partial Public Class frmNotificationRuleWizard
    Inherits GenericForm

#Region "Methods / Functions"

    ''' <summary>
    ''' Builds the summary from the current state of the wizard controls, so it can be called again
    ''' after any change; each call starts from an empty panel and runs strictly top to bottom,
    ''' because later labels take their Left and Top from labels created earlier in the same call.
    ''' </summary>
    Private Sub SetNotificationRuleSummary()
        Try
            '            if a notification rule has an entry for something on any one of the pages then show the summary for the notification rule

            '   resetting the panel to blank each time
            Dim oldControls(pnlNotify.Controls.Count - 1) As Control
            ' The controls are copied into an array before Clear, because Clear empties the
            ' collection and the loop below still has to reach each old label to dispose it.
            pnlNotify.Controls.CopyTo(oldControls, 0)
            pnlNotify.Controls.Clear()
            For Each oldControl As Control In oldControls
                ' lblNotify is the one label kept, because it is re-added below and every row of
                ' the summary is positioned relative to it.
                If oldControl IsNot lblNotify Then oldControl.Dispose()
            Next

            ' 1st check
            '           is there an entry somewhere on the generals page
            '           if there's an entry on the users & email adress section or something in the extra options section then show the summary

            If pikUsers.Items Is Nothing OrElse (pikUsers.Items IsNot Nothing AndAlso pikUsers.Items.Count = 0) Then
                ' no users selected - only continue if there is an email address or an extra option

                If dgvEmailAddresses.Rows.Count = 0 AndAlso chkEventCoordinatorEmail.Checked = False AndAlso chkEventCoordinatorDashboard.Checked = False AndAlso chkWebUserEmail.Checked = False AndAlso cbGroup.Checked = False AndAlso cbFirstContact.Checked = False Then
                    ' Returning here leaves the panel cleared, and its Visible state is not
                    ' changed, because only the last step of the method sets it.
                    Return
                End If
            End If

            ' For Bookings 2nd check
            '           does at least one of the extra options on the Bookings page have a checkmark 
            '           if no extra options were selected then don't show any summary information

            '   for bookings events
            If rdoBooking.Checked AndAlso chkNewBookings.Checked = False AndAlso chkBookingDateTimeChanges.Checked = False AndAlso chkBookingRoomChanges.Checked = False AndAlso chkBookingStatusChanges.Checked = False Then
                ' A booking rule with none of its four change options ticked has no notification
                ' type to describe, so no summary is shown.
                Return
            End If

            ' For Attendees/Visitors 2nd check
            '           did they make a selection from the category dropdown on the bookings page for Attendees/Visitors
            ' did they pick at least one of the extra options on the attendees/visitors page then show the summary info

            '   for attendee events
            If rdoAttendees.Checked AndAlso (chkVisitorCheckIn.Checked = False OrElse CBool(cboCategory.CheckValueSelected = Constants.EMSIDNothing)) Then
                ' An attendee rule needs both the visitor check-in option and a real category
                ' selection; either one missing stops the summary.
                Return
            End If

            ' For Service Orders 3rd check
            '           did they make a selection from the category dropdown on the bookings page
            '           does at least one of the extra options have a checkmark for Service Orders
            '               If no extra options were selected then don't show any summary information.

            '   for service order event
            If rdoServiceOrder.Checked AndAlso CBool(cboCategory.CheckValueSelected = Constants.EMSIDNothing) Then
                Return
            End If

            ' This is a second service order gate: even with a category chosen, at least one of
            ' new, changed or deleted/cancelled must be ticked.
            If rdoServiceOrder.Checked AndAlso chkNewServiceOrders.Checked = False AndAlso chkServiceOrderChanges.Checked = False AndAlso chkServiceOrderDeletionCancellations.Checked = False Then
                Return
            End If

            ' For UDFs 2nd check
            '           did they make a selection from the UDF field and the UDF value field

            '   for udfs events
            If rdoUDF.Checked AndAlso (CBool(cboUDF.CheckValueSelected = Constants.EMSIDNothing) OrElse CBool(cboUDFValue.CheckValueSelected = Constants.EMSIDNothing)) Then
                ' A UDF rule needs both the field and its value selected, because both appear
                ' quoted in the type text built below.
                Return
            End If

            '2nd part - starts here
            ' add the lblNotify label to the panel

            pnlNotify.Controls.Add(lblNotify)

            '   who is getting it part of the message - Users - can be any number of users.Items

            lblUsers = New LinkLabel()
            ' AutoSize lets each label take the width of its text, and the next label's Left is
            ' computed from that width.
            lblUsers.AutoSize = True

            ' The recipient text is assembled differently depending on whether any email addresses
            ' were entered, because without emails it may start empty and must avoid a leading
            ' comma.
            If dgvEmailAddresses.Rows.Count = 0 Then
                If pikUsers.Items.Count = 1 Then
                    ' With exactly one user picked, that user's "User" column is shown, followed
                    ' by any extra recipients; for example, the user name plus a ticked
                    ' coordinator email becomes "<user>, <EventCoordinatorTitle>".
                    lblUsers.Text = pikUsers.Items(0)("User")
                    If chkEventCoordinatorEmail.Checked Or chkEventCoordinatorDashboard.Checked Then
                        With lblUsers
                            .Text &= String.Concat(", ", Variables.TELLERASettings.EventCoordinatorTitle)
                        End With

                    End If
                    If chkWebUserEmail.Checked Then
                        With lblUsers
                            .Text &= String.Concat(", ", "Everyday User")
                        End With

                    End If
                ElseIf pikUsers.Items.Count > 1 Then
                    ' More than one user collapses to the word "Users", and the link label
                    ' presumably lets the full list be viewed.
                    lblUsers.Text = "Users"

                    If chkEventCoordinatorEmail.Checked Or chkEventCoordinatorDashboard.Checked Then
                        With lblUsers
                            .Text &= String.Concat(", ", Variables.TELLERASettings.EventCoordinatorTitle)
                        End With

                    End If
                    If chkWebUserEmail.Checked Then
                        With lblUsers
                            .Text &= String.Concat(", ", "Everyday User")
                        End With

                    End If

                    '   this case is for an empty item collection for the users object
                Else
                    ' With no users and no emails, the text starts empty, so the coordinator title
                    ' is appended without a separator.
                    If chkEventCoordinatorEmail.Checked Or chkEventCoordinatorDashboard.Checked Then
                        With lblUsers
                            .Text &= String.Concat(Variables.TELLERASettings.EventCoordinatorTitle)
                        End With

                    End If
                    If chkWebUserEmail.Checked Then
                        ' A comma is added before "Everyday User" only when the coordinator title
                        ' already precedes it.
                        If chkEventCoordinatorEmail.Checked Or chkEventCoordinatorDashboard.Checked Then
                            With lblUsers
                                .Text &= String.Concat(", ", "Everyday User")
                            End With

                        Else
                            With lblUsers
                                .Text &= String.Concat("Everyday User")
                            End With

                        End If

                    End If
                End If

                '   First Contact
                If cbFirstContact.Checked Then
                    ' First Contact and Group can follow any earlier text or stand alone; the Trim
                    ' length check adds ", " only when something is already in the label.
                    If lblUsers.Text.Trim.Length > 0 Then
                        With lblUsers
                            .Text &= String.Concat(", ")
                        End With

                    End If
                    With lblUsers
                        .Text &= String.Concat(Variables.TELLERASettings.FirstContactTitle)
                    End With

                End If

                '   Group
                If cbGroup.Checked Then
                    If lblUsers.Text.Trim.Length > 0 Then
                        With lblUsers
                            .Text &= String.Concat(", ")
                        End With

                    End If
                    With lblUsers
                        .Text &= String.Concat(Variables.TELLERASettings.GroupTitleSingular)
                    End With

                End If
            Else
                '   If NO users are selected then show the email address
                If pikUsers.Items.Count = 0 Then
                    ' No users and exactly one email shows the address itself from the first cell
                    ' of the grid; two or more show "Email Addresses".
                    If dgvEmailAddresses.Rows.Count = 1 Then
                        '   a single email is specified
                        lblUsers.Text = dgvEmailAddresses.Rows(0).Cells(0).Value
                    Else
                        '   more than one email address is specified
                        lblUsers.Text = "Email Addresses"
                    End If
                Else
                    If pikUsers.Items.Count = 1 Then
                        ' When users and emails are both present, the user part comes first, then
                        ' the single address or "Email Addresses" after a comma.
                        lblUsers.Text = pikUsers.Items(0)("User")
                        '   there can be more than 2 items in the list and will use same logic as 2 items then.
                    Else
                        lblUsers.Text = "Users"

                    End If
                    If dgvEmailAddresses.Rows.Count = 1 Then
                        With lblUsers
                            .Text &= String.Concat(", ", dgvEmailAddresses.Rows(0).Cells(0).Value)
                        End With

                    Else
                        With lblUsers
                            .Text &= String.Concat(", ", "Email Addresses")
                        End With

                    End If
                End If
                '   check for any event coordinators or web users
                If chkEventCoordinatorEmail.Checked Or chkEventCoordinatorDashboard.Checked Then
                    ' In this branch the text is never empty at this point, so every extra
                    ' recipient is appended with a leading ", ".
                    With lblUsers
                        .Text &= String.Concat(", ", Variables.TELLERASettings.EventCoordinatorTitle)
                    End With

                End If
                If chkWebUserEmail.Checked Then
                    With lblUsers
                        .Text &= String.Concat(", ", "Everyday User")
                    End With

                End If
                '   First Contact
                If cbFirstContact.Checked Then
                    With lblUsers
                        .Text &= String.Concat(", ", Variables.TELLERASettings.FirstContactTitle)
                    End With

                End If

                '   Group
                If cbGroup.Checked Then
                    With lblUsers
                        .Text &= String.Concat(", ", Variables.TELLERASettings.GroupTitleSingular)
                    End With

                End If
            End If
            ' The whole recipient text is made a link.
            lblUsers.LinkArea = New LinkArea(0, lblUsers.Text.Length)
            pnlNotify.Controls.Add(lblUsers)

            ' The recipient label sits on the same line as lblNotify, directly after it; lblOf
            ' then follows it on that line.
            lblUsers.Left = lblNotify.Left + lblNotify.Width
            lblUsers.Top = lblNotify.Top

            '   of   - text

            lblOf = New Label
            lblOf.AutoSize = True
            lblOf.Text = "of"
            pnlNotify.Controls.Add(lblOf)
            lblOf.Left = lblUsers.Left + lblUsers.Width
            lblOf.Top = lblUsers.Top

            '   Bookings

            lblNotifcationType = Nothing

            If rdoWebUser.Checked Then
                lblNotifcationType = New LinkLabel
                lblNotifcationType.AutoSize = True
                ' The web user and VIP types have fixed text and need no further options.
                lblNotifcationType.Text = "New Everyday Users"
            ElseIf rdoVIP.Checked Then
                lblNotifcationType = New LinkLabel
                lblNotifcationType.AutoSize = True
                lblNotifcationType.Text = "Anything On A VIP Event"
            ElseIf rdoBooking.Checked Then
                ' Each ticked booking option adds a phrase; for example, New Bookings plus Status
                ' Changes gives "New Bookings, Status Changes".
                If chkNewBookings.Checked Or chkBookingDateTimeChanges.Checked Or chkBookingRoomChanges.Checked Or chkBookingStatusChanges.Checked Then
                    lblNotifcationType = New LinkLabel
                    lblNotifcationType.AutoSize = True
                    If chkNewBookings.Checked Then
                        lblNotifcationType.Text = "New Bookings"
                    End If
                    If chkBookingDateTimeChanges.Checked Then
                        ' A new LinkLabel's Text is empty, so the first ticked option is written
                        ' without a leading comma and later ones are appended after ", ".
                        If lblNotifcationType.Text = String.Empty Then
                            lblNotifcationType.Text = "Changes to Date/Time"
                        Else
                            With lblNotifcationType
                                .Text &= String.Concat(", ", "Changes to Date/Time")
                            End With

                        End If
                    End If
                    If chkBookingRoomChanges.Checked Then
                        If lblNotifcationType.Text = String.Empty Then
                            ' The room phrase uses the configurable singular room title rather
                            ' than a fixed word.
                            lblNotifcationType.Text = String.Concat(Variables.TELLERASettings.RoomTitleSingular, " Changes")
                        Else
                            With lblNotifcationType
                                .Text &= String.Concat(", ", Variables.TELLERASettings.RoomTitleSingular, " Changes")
                            End With

                        End If
                    End If
                    If chkBookingStatusChanges.Checked Then
                        If lblNotifcationType.Text = String.Empty Then
                            lblNotifcationType.Text = "Status Changes"
                        Else
                            With lblNotifcationType
                                .Text &= String.Concat(", ", "Status Changes")
                            End With

                        End If
                    End If
                End If

            ElseIf rdoServiceOrder.Checked OrElse rdoAttendees.Checked Then

                '   determine if a valid dropdown selection was made in the category dropdown

                '   Service Orders/Attendees/Visitors

                If Not CBool(cboCategory.CheckValueSelected = Constants.EMSIDNothing) Then


                    ' Service orders and attendees share this branch; the label is created only
                    ' when at least one of their options is ticked.
                    If chkNewServiceOrders.Checked OrElse chkServiceOrderChanges.Checked OrElse chkServiceOrderDeletionCancellations.Checked OrElse chkVisitorCheckIn.Checked Then
                        lblNotifcationType = New LinkLabel
                        lblNotifcationType.AutoSize = True
                        ' Visitor check-in takes precedence: when it is ticked, the service order
                        ' options are not added to the text.
                        If chkVisitorCheckIn.Checked Then
                            lblNotifcationType.Text = "Visitor Check In"
                        Else
                            If chkNewServiceOrders.Checked Then
                                ' The service order phrases follow the same comma pattern as the
                                ' booking phrases above.
                                lblNotifcationType.Text = "New Service Orders"
                            End If
                            If chkServiceOrderChanges.Checked Then
                                If lblNotifcationType.Text = String.Empty Then
                                    lblNotifcationType.Text = "Changes To Service Orders"
                                Else
                                    With lblNotifcationType
                                        .Text &= String.Concat(", ", "Changes To Service Orders")
                                    End With

                                End If
                            End If
                            If chkServiceOrderDeletionCancellations.Checked Then
                                If lblNotifcationType.Text = String.Empty Then
                                    lblNotifcationType.Text = "Deletions/Cancellations Of Service Orders"
                                Else
                                    With lblNotifcationType
                                        .Text &= String.Concat(", ", "Deletions/Cancellations Of Service Orders")
                                    End With

                                End If
                            End If
                        End If

                        With lblNotifcationType
                            ' The selected category name is appended to whichever phrase was
                            ' built; for example, "New Service Orders for <category>".
                            .Text &= String.Concat(" for ", cboCategory.Text)
                        End With

                    End If

                End If
            ElseIf rdoUDF.Checked Then
                '   determine if a valid selection was made in the UDF and UDF value dropdowns

                If Not CBool(cboUDF.CheckValueSelected = Constants.EMSIDNothing) AndAlso Not CBool(cboUDFValue.CheckValueSelected = Constants.EMSIDNothing) Then
                    lblNotifcationType = New LinkLabel
                    lblNotifcationType.AutoSize = True
                    ' The prefix depends on the UDF owner type: Event and Reservation both read
                    ' "Reservations with ". Any other ParentType leaves the prefix empty, so the
                    ' text starts at the quoted field name.
                    Select Case CType(cboUDFType.CheckValueSelected, ParentType)

                        Case ParentType.Event, ParentType.Reservation
                            lblNotifcationType.Text = "Reservations with "
                        Case ParentType.Booking
                            lblNotifcationType.Text = "Bookings with "
                        Case ParentType.ServiceOrder
                            lblNotifcationType.Text = "Service Orders with "
                    End Select

                    With lblNotifcationType
                        ' For example, field Colour and value Red give "Bookings with 'Colour' set
                        ' to 'Red'" for a booking UDF.
                        .Text &= String.Concat("'", cboUDF.Text, "'", " set to ", "'", cboUDFValue.Text, "'")
                    End With
                End If


            End If

            ' A type label exists only when the branch above found enough settings to describe the
            ' type.
            If lblNotifcationType IsNot Nothing Then
                lblNotifcationType.LinkArea = New LinkArea(0, lblNotifcationType.Text.Length)
                pnlNotify.Controls.Add(lblNotifcationType)

                ' The type label completes the first line after "of".
                lblNotifcationType.Left = lblOf.Left + lblOf.Width
                lblNotifcationType.Top = lblOf.Top
            Else
                ' Without a type, the dangling "of" is hidden and the method stops before the
                ' panel is made visible.
                lblOf.Visible = False
                Exit Sub
            End If

            ' A SelectedValue of -1 means no state was chosen; the state, grouping and resource
            ' rows appear only for service order rules.
            If rdoServiceOrder.Checked AndAlso cboState.SelectedValue <> -1 Then

                lblStates = New LinkLabel
                lblStates.AutoSize = True
                lblStates.Text = String.Concat("for ", cboState.Text, " State(s)")
                ' The link starts at offset 4, just after "for ", and spans only the chosen name,
                ' not the trailing " State(s)".
                lblStates.LinkArea = New LinkArea(4, cboState.Text.Length)
                pnlNotify.Controls.Add(lblStates)

                lblStates.Left = lblNotify.Left
                ' The first extra row goes below lblNotify using its Height plus HeightPad.
                lblStates.Top = lblNotify.Height + HeightPad
            End If

            If rdoServiceOrder.Checked AndAlso cbo_Grouping.SelectedValue <> -1 Then

                lblGroupings = New LinkLabel
                lblGroupings.AutoSize = True
                lblGroupings.Text = String.Concat("for ", cbo_Grouping.Text, " Grouping")
                lblGroupings.LinkArea = New LinkArea(4, cbo_Grouping.Text.Length)
                pnlNotify.Controls.Add(lblGroupings)

                ' Grouping is stacked under the state row when there is one; otherwise it takes
                ' the first row position.
                If cboState.SelectedValue <> -1 Then
                    lblGroupings.Top = lblStates.Top + lblStates.Height
                Else
                    lblGroupings.Top = lblNotify.Height + HeightPad
                End If
                lblGroupings.Left = lblNotify.Left
            End If

            If rdoServiceOrder.Checked AndAlso cbo_Resource.SelectedValue <> -1 Then

                lblResources = New LinkLabel
                lblResources.AutoSize = True
                lblResources.Text = String.Concat("for ", cbo_Resource.Text, " Resource(s)")
                lblResources.LinkArea = New LinkArea(4, cbo_Resource.Text.Length)
                pnlNotify.Controls.Add(lblResources)

                ' Resources go under whichever of the grouping or state rows is lowest, or into
                ' the first row when neither exists.
                If cboState.SelectedValue = -1 AndAlso cbo_Grouping.SelectedValue = -1 Then
                    lblResources.Top = lblNotify.Height + HeightPad
                ElseIf cboState.SelectedValue <> -1 Then
                    If cbo_Grouping.SelectedValue = -1 Then
                        lblResources.Top = lblStates.Top + lblStates.Height
                    Else
                        lblResources.Top = lblGroupings.Top + lblGroupings.Height
                    End If
                Else
                    lblResources.Top = lblGroupings.Top + lblGroupings.Height
                End If
                lblResources.Left = lblNotify.Left
            End If


            '       day sensitivity, does not need bookings on as an extra option.

            lblDaySensitivity = Nothing


            ' These four labels are never added to the panel; they only supply fixed words for the
            ' sensitivity text.
            Dim lblDays = New Label
            lblDays.AutoSize = True
            lblDays.Text = "days"

            Dim lblHours = New Label
            lblHours.AutoSize = True
            lblHours.Text = "hours"

            Dim lblEventTime = New Label
            lblEventTime.AutoSize = True
            lblEventTime.Text = "Event Start Time"

            Dim lblReservedTime = New Label
            lblReservedTime.AutoSize = True
            lblReservedTime.Text = "Reserved Start Time"

            ' Day sensitivity is described only for booking, service order, UDF and attendee
            ' rules, not for web user or VIP rules.
            If rdoBooking.Checked OrElse rdoServiceOrder.Checked OrElse rdoUDF.Checked OrElse rdoAttendees.Checked Then
                lblDaySensitivity = New LinkLabel
                lblDaySensitivity.AutoSize = True
                With lblDaySensitivity
                    .Text = String.Concat("of change within ", numDaySensitivity.Value.ToString, " ")
                End With


                ' In Days mode the text ends with " of Booking date"; in Hours mode it names the
                ' start time chosen in cboBookingStartTime.
                If cboSensitivityType.SelectedValue = NotificationRuleSensitivityType.Days Then
                    With lblDaySensitivity
                        .Text &= String.Concat(lblDays.Text, " of Booking date")
                    End With

                ElseIf cboSensitivityType.SelectedValue = NotificationRuleSensitivityType.Hours Then
                    With lblDaySensitivity
                        .Text &= String.Concat(lblHours.Text, " of ")
                    End With

                    If cboBookingStartTime.SelectedValue = NotificationRuleBookingTime.EventStartTime Then
                        With lblDaySensitivity
                            .Text &= String.Concat(lblEventTime.Text)
                        End With

                    ElseIf cboBookingStartTime.SelectedValue = NotificationRuleBookingTime.ReservedStartTime Then
                        With lblDaySensitivity
                            .Text &= String.Concat(lblReservedTime.Text)
                        End With

                    End If
                End If

                ' "of change within " is 17 characters long, so the link covers only the number;
                ' for example, 5 days gives "of change within 5 days of Booking date" with the
                ' link over "5".
                lblDaySensitivity.LinkArea = New LinkArea(17, numDaySensitivity.Value.ToString.Length)
                pnlNotify.Controls.Add(lblDaySensitivity)

                lblDaySensitivity.Left = lblNotify.Left
                ' By default the sensitivity row sits directly under lblNotify, without HeightPad.
                lblDaySensitivity.Top = lblNotify.Top + lblNotify.Height

                ' For service orders the row moves below the lowest filter row shown, checked in
                ' the order resources, groupings, states.
                If rdoServiceOrder.Checked Then
                    If cboState.SelectedValue = -1 AndAlso cbo_Grouping.SelectedValue = -1 AndAlso cbo_Resource.SelectedValue = -1 Then

                        lblDaySensitivity.Top = lblNotify.Top + lblNotify.Height

                    ElseIf cbo_Resource.SelectedValue <> -1 Then

                        lblDaySensitivity.Top = lblResources.Top + lblResources.Height

                    ElseIf cbo_Grouping.SelectedValue <> -1 Then

                        lblDaySensitivity.Top = lblGroupings.Top + lblGroupings.Height

                    ElseIf cboState.SelectedValue <> -1 Then

                        lblDaySensitivity.Top = lblStates.Top + lblStates.Height
                    End If
                End If
            End If

            '       is Room criteria involved - not applicable for web user group.
            If Not rdoWebUser.Checked Then
                ' Any rule type other than web user needs at least one room to go further; without
                ' rooms, the method returns before the panel is made visible.
                If rpRooms.Rooms Is Nothing OrElse rpRooms.Rooms.Count = 0 Then
                    Return
                End If

                ' end of part 1 - if there's no room criteria involved then am not bothering to fill in the rest of the info

                lblRooms = New LinkLabel
                lblRooms.AutoSize = True
                If rpRooms.Rooms.Count = 1 Then
                    With lblRooms
                        ' One room is shown by its Description column; several rooms show the
                        ' plural room title instead.
                        .Text = String.Concat("in ", rpRooms.Rooms(0)("Description"))
                    End With

                    ' The link skips the 3 characters of "in " and covers only the room name.
                    lblRooms.LinkArea = New LinkArea(3, lblRooms.Text.Length - 3)
                Else
                    With lblRooms
                        .Text = String.Concat("in the following ", Variables.TELLERASettings.RoomTitlePlural)
                    End With

                    ' "in the following " is 17 characters long, so only the plural room title is
                    ' linked.
                    lblRooms.LinkArea = New LinkArea(17, lblRooms.Text.Length - 17)
                End If
                pnlNotify.Controls.Add(lblRooms)

                ' Rooms go under the sensitivity row when one exists, otherwise directly under
                ' lblNotify.
                If lblDaySensitivity Is Nothing Then

                    lblRooms.Left = lblNotify.Left
                    lblRooms.Top = lblNotify.Top + lblNotify.Height

                Else
                    lblRooms.Left = lblDaySensitivity.Left
                    lblRooms.Top = lblDaySensitivity.Top + lblDaySensitivity.Height
                End If


                '       with the following - lblWith

                '           Statuses - optional could have or nothing selected

                If pikStatuses.Items.Count = 0 AndAlso pikEventTypes.Items.Count = 0 Then
                    ' With neither statuses nor event types picked, the summary ends after the
                    ' rooms row and the panel is not made visible.
                    Return
                End If

                ' VIP rules show no status or event type rows.
                If Not rdoVIP.Checked Then

                    If pikStatuses.Items.Count <> 0 Then
                        lblWith = New Label
                        lblWith.AutoSize = True
                        ' One status reads "with Status of <status>", while several read "with the
                        ' following Statuses".
                        If pikStatuses.Items.Count = 1 Then
                            lblWith.Text = "with Status of"
                        Else
                            lblWith.Text = "with the following"
                        End If
                        pnlNotify.Controls.Add(lblWith)

                        lblWith.Left = lblRooms.Left
                        lblWith.Top = lblRooms.Top + lblRooms.Height

                        '           then put the statuses in

                        lblStatuses = New LinkLabel
                        lblStatuses.AutoSize = True
                        If pikStatuses.Items.Count = 1 Then
                            lblStatuses.Text = pikStatuses.Items(0)("Status")
                        Else
                            lblStatuses.Text = "Statuses"
                        End If
                        pnlNotify.Controls.Add(lblStatuses)

                        ' Each linked value sits on the same line as its "with" label, directly
                        ' after it.
                        lblStatuses.Left = lblWith.Left + lblWith.Width
                        lblStatuses.Top = lblWith.Top

                    End If

                    '           Event Types - optional could have or nothing selected
                    '               like the Statuses, Event Type(s) of Event Types with of Event Types as the second part - lblEventTypes

                    If pikEventTypes.Items.Count <> 0 Then

                        ' The Left of the status "with" label is captured before lblWith is
                        ' replaced, so the event type row lines up with it; when lblWith is
                        ' Nothing, the rooms label's Left is used.
                        Dim leftOfWithLabel As Integer = If(lblWith Is Nothing, lblRooms.Left, lblWith.Left)

                        lblWith = New Label
                        lblWith.AutoSize = True
                        If pikEventTypes.Items.Count = 1 Then
                            lblWith.Text = "and Event Type of"
                        Else
                            lblWith.Text = "of the following"
                        End If
                        pnlNotify.Controls.Add(lblWith)

                        lblWith.Left = leftOfWithLabel
                        ' The event type row goes under the status row when statuses exist,
                        ' otherwise directly under the rooms row.
                        If pikStatuses.Items.Count = 0 Then
                            lblWith.Top = lblRooms.Top + lblRooms.Height
                        Else
                            lblWith.Top = lblStatuses.Top + lblStatuses.Height
                        End If

                        lblEventTypes = New LinkLabel
                        lblEventTypes.AutoSize = True
                        If pikEventTypes.Items.Count = 1 Then
                            lblEventTypes.Text = pikEventTypes.Items(0)("Event Type")
                        Else
                            lblEventTypes.Text = "Event Types"
                        End If
                        pnlNotify.Controls.Add(lblEventTypes)

                        lblEventTypes.Left = lblWith.Left + lblWith.Width
                        lblEventTypes.Top = lblWith.Top

                    End If

                End If '       if not VIP Events
            End If
            ' With neither source ticked, there is no "from" row, so the method returns before the
            ' panel is made visible.
            If Not chkClient.Checked AndAlso Not chkWeb.Checked Then
                Return
            End If
            '       from the following Sources - lblFrom

            '           source(s) - desktop client and maybe Everyday User

            If Not rdoVIP.Checked Then
                ' The sources row is shown only when the CometWebScheduler license key is present.
                If Variables.TELLERASettings.LicenseKeys.Contains(LicenseKey.CometWebScheduler) Then

                    lblFrom = New Label
                    lblFrom.AutoSize = True
                    lblFrom.Text = "from"
                    pnlNotify.Controls.Add(lblFrom)

                    ' A web user rule has no rooms or "with" rows, so "from" sits under lblNotify;
                    ' other types place it under the last "with" label.
                    If rdoWebUser.Checked Then
                        lblFrom.Left = lblNotify.Left
                        lblFrom.Top = lblNotify.Top + lblNotify.Height
                    Else
                        lblFrom.Left = lblWith.Left
                        lblFrom.Top = lblWith.Top + lblWith.Height
                    End If

                    ' Both sources give "Desktop Client and Everyday User Application"; a single
                    ' source gives just its own name.
                    lblSource = New LinkLabel : lblSource.AutoSize = True
                    If chkClient.Checked Then
                        lblSource.Text = "Desktop Client"
                    End If
                    If chkWeb.Checked Then
                        If chkClient.Checked Then
                            With lblSource
                                .Text &= String.Concat(" and Everyday User Application")
                            End With

                        Else
                            lblSource.Text = "Everyday User Application"
                        End If
                    End If
                    pnlNotify.Controls.Add(lblSource)

                    lblSource.Left = lblFrom.Left + lblFrom.Width
                    lblSource.Top = lblFrom.Top
                End If
            End If
            ' This is the only place the panel is made visible.
            pnlNotify.Visible = True
        Catch exArg As ArgumentException
        Catch ex As Exception
            ' An ArgumentException is caught and ignored, while any other exception is passed to
            ' ErrorHandler; in either case the panel keeps whatever labels were added before the
            ' failure.
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
