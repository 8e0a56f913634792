' A Windows Forms editor for one group notification rule, built on the shared EditForm base, which
' keeps the rule object in TELLERAObject. The overrides split the work: SetFieldDataSources binds
' the combo lists, FillForm copies rule properties into controls, GetFieldValues copies controls
' back onto the rule, and SetLabels sets captions from the configured titles. FillForm assigns
' SelectedValue on bound combos, and those values only match rows once SetFieldDataSources has
' bound the lists. The event handlers keep dependent controls consistent, and several of them fire
' while FillForm loads values. The rule's RuleMode (NoShow or Confirmation) decides which groups,
' tabs and captions appear.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Globals

''' <summary>
''' Edit form for a GroupNotificationRule; every override casts TELLERAObject back to that type to
''' read or write the rule.
''' </summary>
Public Class frmGroupNotificationRuleEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

#Region "New"
    ''' <summary>
    ''' The rule is passed to the base before the designer controls are created, so the base holds
    ''' it for the later overrides.
    ''' </summary>
    Public Sub New(ByVal objGroupNotificationRule As GroupNotificationRule)
        MyBase.New(objGroupNotificationRule)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
#End Region

#Region "Event Handlers"
    'Frequency Options
    Private Sub rdoDaily_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoDaily.CheckedChanged, rdoWeekly.CheckedChanged, rdoMonthly.CheckedChanged
        Try

            ' The same handler serves all three radio buttons, so each change recomputes all three
            ' panels from the current checked states rather than from the sender. When the choice
            ' moves, both buttons raise the event and the final state shows only the checked
            ' button's panel.
            pnlDaily.Visible = rdoDaily.Checked
            pnlWeekly.Visible = rdoWeekly.Checked
            pnlMonthly.Visible = rdoMonthly.Checked

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub txtDescription_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtDescription.TextChanged
        Try
            ' The caption follows the description as it is typed, which overrides the caption
            ' SetLabels set.
            Me.Text = txtDescription.Text
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    'No show change status
    Private Sub cboNoShowNewStatus_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cboNoShowNewStatus.SelectionChangeCommitted, cboNoShowNewStatus.SelectedValueValidated
        ' Runs when the user commits a choice and when the control validates its selected value,
        ' so cancel-reason availability is rechecked either way.
        SetNoShowStatus()
    End Sub
    'Frequency Options
    Private Sub cboBookingDate_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles cboBookingDate.Leave
        ' Free text typed into the combo is snapped back to one of the two values GetFieldValues
        ' recognises. For example, typing "Last" and tabbing away reverts to "Booking Date", which
        ' matches how it would be saved anyway.
        If cboBookingDate.Text <> "Booking Date" AndAlso cboBookingDate.Text <> "Last Booking Date" Then
            cboBookingDate.Text = "Booking Date"
        End If
    End Sub
    Private Sub cboPriorToAfter_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles cboPriorToAfter.Leave
        ' Same rule as the booking date combo: anything other than "Prior To" or "After" reverts
        ' to "Prior To", the value saved as DaySensitivityAfter = False.
        If cboPriorToAfter.Text <> "Prior To" AndAlso cboPriorToAfter.Text <> "After" Then
            cboPriorToAfter.Text = "Prior To"
        End If
    End Sub
    Private Sub chkIncludeReconfirmLink_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkIncludeReconfirmLink.CheckedChanged
        Try
            ' A reconfirm status only applies while the reconfirm link is included. Clearing it to
            ' 0 on uncheck means GetFieldValues stores 0 rather than a stale status.
            If chkIncludeReconfirmLink.Checked Then
                cboReconfirmStatus.Enabled = True
            Else
                cboReconfirmStatus.SelectedValue = 0
                cboReconfirmStatus.Enabled = False
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub chkNoShowChangeStatus_CheckedChanged(sender As Object, e As EventArgs) Handles chkNoShowChangeStatus.CheckedChanged
        ' Keeps the link checkboxes and the new-status combo in step with the change-status
        ' option.
        SetNoShowChangeStatus()
    End Sub

    Private Sub chkSendConfirmation_CheckedChanged(sender As Object, e As EventArgs) Handles chkSendConfirmation.CheckedChanged
        ' Sending a confirmation and including cancel or reconfirm links exclude each other.
        SetLinkCheckboxes()
    End Sub
#End Region

#Region "Parent Class Overrides"
    'setup dropdown grids and combo boxes using a datasource
    Protected Overrides Sub SetFieldDataSources()
        MyBase.SetFieldDataSources()

        cboHeaderMessage.DataSource = List.Messages(True)
        cboFooterMessage.DataSource = List.Messages(True)

        cboDayOfWeekSend.DataSource = LocalList.DaysOfWeek(True)
        cboDayOfWeekStart.DataSource = LocalList.DaysOfWeek(True)

        cboConfirmationEmailFormat.DataSource = LocalList.EmailFormats()
        cboNoShowNewStatus.DataSource = List.Statuses(True, False, True, True, True)
        ' The rule's current cancel reason ID is passed along when building this list.
        cboNoShowCancelReason.DataSource = List.CancelReasons(True, CType(TELLERAObject, GroupNotificationRule).NoShowCancelReasonID)
        cboTimeZone.DataSource = List.TimeZones(True, False, False)
        cboReconfirmStatus.DataSource = List.Statuses(True, True, True, True, False)
    End Sub
    Private Sub SetNoShowStatus()
        Try
            ' If no status is chosen, the first row is forced so that SelectedItem is not Nothing
            ' when it is cast to DataRowView on the next line.
            If cboNoShowNewStatus.CheckValueSelected = Common.Constants.EMSIDNothing Then
                cboNoShowNewStatus.SelectedIndex = 0
            End If
            ' A cancel reason is only meaningful when the chosen status has the Cancelled status
            ' type. For any other type the reason is reset to 0 and locked, so 0 is what gets
            ' saved.
            If DirectCast(cboNoShowNewStatus.SelectedItem, DataRowView)("StatusTypeID") = CInt(StatusType.Cancelled) Then
                cboNoShowCancelReason.Enabled = True
            Else
                cboNoShowCancelReason.SelectedValue = 0
                cboNoShowCancelReason.Enabled = False
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub SetNoShowChangeStatus()
        Try
            ' Changing status on a no-show rules out the cancel and reconfirm links. Unchecking
            ' the reconfirm box here also fires its own handler, which clears the reconfirm status
            ' to 0.
            If chkNoShowChangeStatus.Checked = True Then
                chkIncludeCancelLink.Checked = False
                chkIncludeReconfirmLink.Checked = False
                chkIncludeCancelLink.Enabled = False
                chkIncludeReconfirmLink.Enabled = False
            Else
                ' Turning status change off clears the chosen new status so GetFieldValues saves
                ' 0. Each link box is re-enabled whatever the send-confirmation option says.
                cboNoShowNewStatus.SelectedValue = 0
                chkIncludeCancelLink.Enabled = True
                chkIncludeReconfirmLink.Enabled = True
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub SetLinkCheckboxes()
        Try
            ' Mirrors SetNoShowChangeStatus: a checked confirmation clears and disables both link
            ' boxes, and unchecking re-enables them without regard to the no-show option.
            If chkSendConfirmation.Checked Then
                chkIncludeCancelLink.Checked = False
                chkIncludeCancelLink.Enabled = False
                chkIncludeReconfirmLink.Checked = False
                chkIncludeReconfirmLink.Enabled = False
            Else
                chkIncludeCancelLink.Enabled = True
                chkIncludeReconfirmLink.Enabled = True
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    'put the form together from the object
    Protected Overrides Sub FillForm()
        Try
            ' The wait cursor is restored in the Finally block even when loading fails.
            Me.Cursor = Cursors.WaitCursor
            MyBase.FillForm()

            ' No-show rules hide the frequency and confirmation options, show the no-show panel
            ' and drop the categories tab. The Contains check keeps the removal to once if
            ' FillForm runs again.
            If CType(TELLERAObject, GroupNotificationRule).RuleMode = GroupNotificationRuleMode.NoShow Then
                lblEmailNotifcationsAt.Text = "Process Rule At:"
                gbFrequency.Visible = False
                chkSendConfirmation.Visible = False
                pnlNoShow.Visible = True
                If tabItem.TabPages.Contains(tabCategories) Then
                    tabItem.TabPages.Remove(tabCategories)
                End If
            End If

            timExecutionTime.TimeFormat = TELLERAUser.FormatTime
            chkIncludeVirtualLink.Visible = TELLERASettings.LinkWebUsersToGroups
            ' Shown only when the license includes recurring series and the rule is not a no-show
            ' rule.
            chkMultipleBookingsOnly.Visible = TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.RecurringSeries) AndAlso CType(TELLERAObject, GroupNotificationRule).RuleMode <> GroupNotificationRuleMode.NoShow
            txtDescription.Text = CType(TELLERAObject, GroupNotificationRule).Description
            numBookingDaySensitivity.Value = CType(TELLERAObject, GroupNotificationRule).DaySensitivity
            chkMultipleBookingsOnly.Checked = CType(TELLERAObject, GroupNotificationRule).MultipleBookingsOnly
            chkIncludeVirtualLink.Checked = CType(TELLERAObject, GroupNotificationRule).IncludeVirtualLink
            ' Checking the reconfirm box here fires its handler, which enables the status combo
            ' before its value is assigned on the next lines.
            chkIncludeCancelLink.Checked = CType(TELLERAObject, GroupNotificationRule).IncludeCancelLink
            chkIncludeReconfirmLink.Checked = CType(TELLERAObject, GroupNotificationRule).IncludeReconfirmLink
            cboReconfirmStatus.SelectedValue = CType(TELLERAObject, GroupNotificationRule).ReconfirmStatusID
            timExecutionTime.TimeSelected = CType(TELLERAObject, GroupNotificationRule).ExecutionTime
            cboHeaderMessage.SelectedValue = CType(TELLERAObject, GroupNotificationRule).HeaderID
            cboFooterMessage.SelectedValue = CType(TELLERAObject, GroupNotificationRule).FooterID
            ' This is set after the link boxes, so a rule with confirmation on clears and disables
            ' both links through SetLinkCheckboxes, overriding the values loaded above.
            chkSendConfirmation.Checked = CType(TELLERAObject, GroupNotificationRule).SendConfirmation
            cboConfirmationEmailFormat.SelectedValue = CType(TELLERAObject, GroupNotificationRule).ConfirmationEmailFormat
            chkEmailGroup.Checked = CType(TELLERAObject, GroupNotificationRule).EmailGroup
            chkEmailContact.Checked = CType(TELLERAObject, GroupNotificationRule).EmailContact
            chkEmailAltContact.Checked = CType(TELLERAObject, GroupNotificationRule).EmailAltContact
            chkEmailWebUser.Checked = CType(TELLERAObject, GroupNotificationRule).EmailWebUser
            txtEmailFrom.Text = CType(TELLERAObject, GroupNotificationRule).EmailFrom
            txtEmailSubjectLine.Text = CType(TELLERAObject, GroupNotificationRule).EmailSubjectLine
            chkNoShowEmail.Checked = CType(TELLERAObject, GroupNotificationRule).NoShowEmail
            ' A checked value triggers SetNoShowChangeStatus, which clears the link boxes. The new
            ' status is then assigned from the rule on the next line.
            chkNoShowChangeStatus.Checked = CType(TELLERAObject, GroupNotificationRule).NoShowChangeStatus
            cboNoShowNewStatus.SelectedValue = CType(TELLERAObject, GroupNotificationRule).NoShowNewStatusID
            cboNoShowCancelReason.SelectedValue = CType(TELLERAObject, GroupNotificationRule).NoShowCancelReasonID
            numNoShowGracePeriod.Value = CType(TELLERAObject, GroupNotificationRule).NoShowGracePeriod
            ' The boolean maps to the two fixed texts that the Leave handler and GetFieldValues
            ' rely on.
            If Not CType(TELLERAObject, GroupNotificationRule).UseLastBookingDate Then
                cboBookingDate.Text = "Booking Date"
            Else
                cboBookingDate.Text = "Last Booking Date"
            End If
            If CType(TELLERAObject, GroupNotificationRule).DaySensitivityAfter Then
                cboPriorToAfter.Text = "After"
            Else
                cboPriorToAfter.Text = "Prior To"
            End If
            cboTimeZone.SelectedValue = CType(TELLERAObject, GroupNotificationRule).TimeZoneID

            'Disable time zone list if only one time zone is in the list
            If TELLERASettings.TimeZoneLimit > 1 Then
                cboTimeZone.Enabled = True
            ElseIf CType(TELLERAObject, GroupNotificationRule).TimeZoneID = 0 Then
                'Enable time zone if one time zone is in the list and there are no buildings
                Dim da As New DataAccessComponent
                Dim dr As DataTableReader = da.ExecuteReader("SELECT COUNT(ID) AS BuildingCount FROM dbo.tblBuilding WHERE ID > 0")
                If dr.Read Then cboTimeZone.Enabled = dr("BuildingCount") = 0
                dr.Close()
                dr = Nothing
                da.Dispose()
            Else
                cboTimeZone.Enabled = False
            End If

            ' Checking a radio fires the panel handler, so the matching panel appears. Only the
            ' chosen frequency's own fields are loaded. A frequency outside these three cases
            ' leaves the radios as they were.
            Select Case CType(TELLERAObject, GroupNotificationRule).Frequency
                Case ExecutionFrequency.Daily
                    rdoDaily.Checked = True
                Case ExecutionFrequency.Weekly
                    rdoWeekly.Checked = True
                    cboDayOfWeekSend.SelectedValue = CType(TELLERAObject, GroupNotificationRule).DayOfWeekSend
                    cboDayOfWeekStart.SelectedValue = CType(TELLERAObject, GroupNotificationRule).DayOfWeekStart
                Case ExecutionFrequency.Monthly
                    rdoMonthly.Checked = True
                    numDaysPriorToMonthEnd.Value = CType(TELLERAObject, GroupNotificationRule).DaysPriorToMonthEnd
            End Select
            ' Date.MinValue marks a rule that has never run, so both last-executed labels are
            ' hidden.
            If CType(TELLERAObject, GroupNotificationRule).LastExecution = Date.MinValue Then
                lblLastExecution.Visible = False
                lblLastExecutedNoShow.Visible = False
            Else
                ' The shown time combines the date part of LastExecution with the rule's
                ' ExecutionTime hour and minute, not the stored time of day. The abbreviation of
                ' the selected time zone is appended in parentheses when one exists. Both labels
                ' get identical text, since only one of them is visible per mode.
                Dim row As DataRowView = cboTimeZone.SelectedItem
                Dim strAbbr As String = String.Empty
                If row IsNot Nothing Then strAbbr = Nz(row("Abbreviation"), String.Empty)
                lblLastExecution.Text = "Last Executed: " & Format(Common.Functions.DateOnly(CType(TELLERAObject, GroupNotificationRule).LastExecution).AddHours(CType(TELLERAObject, GroupNotificationRule).ExecutionTime.Hour).AddMinutes(CType(TELLERAObject, GroupNotificationRule).ExecutionTime.Minute), TELLERAUser.FormatDateTimeShort) & IIf(strAbbr = String.Empty, String.Empty, " (" & strAbbr & ")")
                lblLastExecutedNoShow.Text = "Last Executed: " & Format(Common.Functions.DateOnly(CType(TELLERAObject, GroupNotificationRule).LastExecution).AddHours(CType(TELLERAObject, GroupNotificationRule).ExecutionTime.Hour).AddMinutes(CType(TELLERAObject, GroupNotificationRule).ExecutionTime.Minute), TELLERAUser.FormatDateTimeShort) & IIf(strAbbr = String.Empty, String.Empty, " (" & strAbbr & ")")
            End If

            ' The room picker gets the rule ID before its rooms are assigned and before LoadRooms
            ' runs further down.
            rpRooms.ParentID = CType(TELLERAObject, GroupNotificationRule).ID
            If CType(TELLERAObject, GroupNotificationRule).Rooms IsNot Nothing Then
                rpRooms.Rooms = CType(TELLERAObject, GroupNotificationRule).Rooms
            End If
            ' Each picker uses the rule's in-memory collection when one exists, such as after an
            ' earlier GetFieldValues. Otherwise its items come from List, keyed by the rule parent
            ' type and the rule ID.
            If CType(TELLERAObject, GroupNotificationRule).Statuses IsNot Nothing Then
                pikStatuses.Items = CType(TELLERAObject, GroupNotificationRule).Statuses
            Else
                pikStatuses.Items = TELLERA.Common.List.Statuses(StatusParentType.GroupNotificationRule, CType(TELLERAObject, GroupNotificationRule).ID)
            End If
            If CType(TELLERAObject, GroupNotificationRule).EventTypes IsNot Nothing Then
                pikEventTypes.Items = CType(TELLERAObject, GroupNotificationRule).EventTypes
            Else
                pikEventTypes.Items = List.EventTypes(EventTypeParentType.GroupNotificationRule, CType(TELLERAObject, GroupNotificationRule).ID)
            End If
            If CType(TELLERAObject, GroupNotificationRule).GroupTypes IsNot Nothing Then
                pikGroupTypes.Items = CType(TELLERAObject, GroupNotificationRule).GroupTypes
            Else
                pikGroupTypes.Items = List.GroupTypes(GroupTypeParentType.GroupNotificationRule, CType(TELLERAObject, GroupNotificationRule).ID)
            End If
            If CType(TELLERAObject, GroupNotificationRule).Categories IsNot Nothing Then
                pikCategories.Items = CType(TELLERAObject, GroupNotificationRule).Categories
            Else
                pikCategories.Items = List.Categories(CategoryParentType.GroupNotificationRule, CType(TELLERAObject, GroupNotificationRule).ID)
            End If

            tabItem.SelectedTab = tabDescription
            rpRooms.LoadRooms()

            ' The combos above were set in code, which does not raise SelectionChangeCommitted.
            ' Both dependency routines are rerun here so the link boxes and cancel reason match
            ' the loaded no-show values.
            If CType(TELLERAObject, GroupNotificationRule).RuleMode = GroupNotificationRuleMode.NoShow Then
                SetNoShowChangeStatus()
                SetNoShowStatus()
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub
    'pull the contents of the form to the object
    Protected Overrides Sub GetFieldValues()
        ' Every control value is written back to the rule. Pickers and rooms are assigned as whole
        ' collections, which FillForm reuses on the next load.
        MyBase.GetFieldValues()

        CType(TELLERAObject, GroupNotificationRule).Description = txtDescription.Text
        CType(TELLERAObject, GroupNotificationRule).ExecutionTime = timExecutionTime.TimeSelected
        CType(TELLERAObject, GroupNotificationRule).MultipleBookingsOnly = chkMultipleBookingsOnly.Checked
        CType(TELLERAObject, GroupNotificationRule).IncludeVirtualLink = chkIncludeVirtualLink.Checked
        CType(TELLERAObject, GroupNotificationRule).IncludeCancelLink = chkIncludeCancelLink.Checked
        CType(TELLERAObject, GroupNotificationRule).IncludeReconfirmLink = chkIncludeReconfirmLink.Checked
        ' CheckValueSelected supplies each combo's ID for saving; SetNoShowStatus compares the
        ' same call with EMSIDNothing to detect no selection.
        CType(TELLERAObject, GroupNotificationRule).ReconfirmStatusID = cboReconfirmStatus.CheckValueSelected()
        CType(TELLERAObject, GroupNotificationRule).HeaderID = cboHeaderMessage.CheckValueSelected()
        CType(TELLERAObject, GroupNotificationRule).FooterID = cboFooterMessage.CheckValueSelected()
        CType(TELLERAObject, GroupNotificationRule).SendConfirmation = chkSendConfirmation.Checked
        CType(TELLERAObject, GroupNotificationRule).ConfirmationEmailFormat = cboConfirmationEmailFormat.CheckValueSelected()
        CType(TELLERAObject, GroupNotificationRule).EmailGroup = chkEmailGroup.Checked
        CType(TELLERAObject, GroupNotificationRule).EmailContact = chkEmailContact.Checked
        CType(TELLERAObject, GroupNotificationRule).EmailAltContact = chkEmailAltContact.Checked
        CType(TELLERAObject, GroupNotificationRule).EmailWebUser = chkEmailWebUser.Checked
        CType(TELLERAObject, GroupNotificationRule).EmailFrom = txtEmailFrom.Text
        CType(TELLERAObject, GroupNotificationRule).EmailSubjectLine = txtEmailSubjectLine.Text
        CType(TELLERAObject, GroupNotificationRule).NoShowEmail = chkNoShowEmail.Checked
        CType(TELLERAObject, GroupNotificationRule).NoShowChangeStatus = chkNoShowChangeStatus.Checked
        CType(TELLERAObject, GroupNotificationRule).NoShowNewStatusID = cboNoShowNewStatus.CheckValueSelected()
        CType(TELLERAObject, GroupNotificationRule).NoShowCancelReasonID = cboNoShowCancelReason.CheckValueSelected()
        CType(TELLERAObject, GroupNotificationRule).NoShowGracePeriod = numNoShowGracePeriod.Value
        CType(TELLERAObject, GroupNotificationRule).EventTypes = pikEventTypes.Items
        CType(TELLERAObject, GroupNotificationRule).GroupTypes = pikGroupTypes.Items
        CType(TELLERAObject, GroupNotificationRule).Categories = pikCategories.Items
        CType(TELLERAObject, GroupNotificationRule).Statuses = pikStatuses.Items
        CType(TELLERAObject, GroupNotificationRule).Rooms = rpRooms.Rooms
        ' These two flags are reset first and only the daily branch sets them, so weekly and
        ' monthly rules always save both as False.
        CType(TELLERAObject, GroupNotificationRule).UseLastBookingDate = False
        CType(TELLERAObject, GroupNotificationRule).DaySensitivityAfter = False
        CType(TELLERAObject, GroupNotificationRule).TimeZoneID = cboTimeZone.CheckValueSelected
        ' Only the checked frequency's fields are saved. DaySensitivity, the weekly days and
        ' DaysPriorToMonthEnd keep their previous values when another frequency is chosen. If no
        ' radio is checked, Frequency itself is left unchanged.
        If rdoDaily.Checked Then
            CType(TELLERAObject, GroupNotificationRule).Frequency = ExecutionFrequency.Daily
            CType(TELLERAObject, GroupNotificationRule).DaySensitivity = numBookingDaySensitivity.Value
            ' Exact text comparison with the fixed combo texts; the Leave handlers keep the text
            ' to one of the two values.
            CType(TELLERAObject, GroupNotificationRule).UseLastBookingDate = cboBookingDate.Text = "Last Booking Date"
            CType(TELLERAObject, GroupNotificationRule).DaySensitivityAfter = cboPriorToAfter.Text = "After"
        ElseIf rdoWeekly.Checked Then
            CType(TELLERAObject, GroupNotificationRule).Frequency = ExecutionFrequency.Weekly
            CType(TELLERAObject, GroupNotificationRule).DayOfWeekSend = cboDayOfWeekSend.CheckValueSelected()
            CType(TELLERAObject, GroupNotificationRule).DayOfWeekStart = cboDayOfWeekStart.CheckValueSelected()
        ElseIf rdoMonthly.Checked Then
            CType(TELLERAObject, GroupNotificationRule).Frequency = ExecutionFrequency.Monthly
            CType(TELLERAObject, GroupNotificationRule).DaysPriorToMonthEnd = numDaysPriorToMonthEnd.Value
        End If

    End Sub
    'set all labels to be used in the form.
    Protected Overrides Sub SetLabels()
        MyBase.SetLabels()
        ' Only Confirmation mode gets the group-titled caption; any other mode is captioned as a
        ' no-show rule.
        If CType(TELLERAObject, GroupNotificationRule).RuleMode = GroupNotificationRuleMode.Confirmation Then
            Me.Text = TELLERASettings.GroupTitleSingular & " " & "Notification Rule"
            tabDescription.Text = TELLERASettings.GroupTitleSingular & " " & "Notification Rule"
        Else
            Me.Text = "No Show Notification Rule"
            tabDescription.Text = "No Show Notification Rule"
        End If
        chkEmailGroup.Text = "Email" & " " & TELLERASettings.GroupTitleSingular & ":"

        chkEmailContact.Text = "Email" & " " & TELLERASettings.FirstContactTitle & ":"
        chkEmailAltContact.Text = "Email" & " " & TELLERASettings.SecondContactTitle & ":"
        tabRooms.Text = TELLERASettings.RoomTitlePlural
        tabGroupTypes.Text = TELLERASettings.GroupTitleSingular & " " & "Types"

        Const strLineBreak As String = ControlChars.CrLf

        ' The legend lists the placeholders %1% to %7% that can be used in the email text, one per
        ' line with CrLf between them and no break after the last. Group, building and room names
        ' use the configured singular titles.
        Dim strText As String = "%1% = Reservation ID" & strLineBreak
        strText = strText & "%2% = " & TELLERASettings.GroupTitleSingular & " Name" & strLineBreak
        strText = strText & "%3% = Event Name" & strLineBreak
        strText = strText & "%4% = Date of First Booking" & strLineBreak
        strText = strText & "%5% = " & TELLERASettings.BuildingTitleSingular & " Code" & strLineBreak
        strText = strText & "%6% = " & TELLERASettings.RoomTitleSingular & " Code" & strLineBreak
        strText = strText & "%7% = Location"

        lblLegend.Text = strText

    End Sub

#End Region

End Class
