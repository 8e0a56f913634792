' Supplies the field handling and list maintenance for the web template edit form. GetFieldValues
' copies control values into the WebTemplate held in TELLERAObject, while SetLabels and
' SetFieldDataSources prepare the controls. The LDAP group routines share two DataViews,
' dvwAttendeesAvailable and dvwAttendeesSelected, whose rows carry a Selected column.
' MoveLDAPGroups changes that column, then calls FillLDAPGroups, which reapplies the stored
' filters strFilterAvailable and strFilterSelected and rebinds both grids. FillRegistry and
' FillWebText each build a WebTemplateMode row filter from TemplateID and the mode combo, then
' combine it with a second condition.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Globals.Variables

Partial Public Class frmWebTemplateEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

#Region " Form Methods "

#Region " Single-Record Functions "

    ''' <summary>
    ''' Runs after the base class has copied its own fields, then writes this form's controls onto
    ''' the WebTemplate. Combo values go through CheckValueSelected and are cast to Integer; numeric
    ''' spinners are converted with CInt.
    ''' </summary>
    Protected Overrides Sub GetFieldValues()

        MyBase.GetFieldValues()

        With CType(TELLERAObject, WebTemplate)
            .Description = txtDescription.Text
            .ReserveStatusID = CType(cboReserveStatus.CheckValueSelected, Integer)
            .RequestStatusID = CType(cboRequestStatus.CheckValueSelected, Integer)
            .ConflictStatusID = CType(cboConflictStatus.CheckValueSelected, Integer)
            .CancelStatusID = CType(cboCancelStatus.CheckValueSelected, Integer)
            .RuleViolationStatusID = CType(cboRuleViolationStatus.CheckValueSelected, Integer)
            .AllowInvitations = chkAllowInvitations.Checked
            .AvailableToNewWebUser = chkAvailableToNewWebUsers.Checked
            .MobileDeviceEnabled = chkMobileDeviceEnabled.Checked
            .AllowCancelBookingInProgress = chkAllowCancelBookingInProgress.Checked
            .CancelBookingInProgressStatusID = CType(cboCancelBookingInProgressStatus.CheckValueSelected, Integer)
            .AllowEndNow = chkAllowEndNow.Checked
            .MaxBookings = CInt(numMaxBookings.Value)
            .MaxNumberMinutes = CInt(numMaxNumberMinutes.Value)
            .CancelUseCutOff = chkCancelUseCutoff.Checked
            .CancelCutOffTime = timCancelCutOffTime.TimeSelected
            .CancelCutOffDays = CInt(numCancelCutOffDays.Value)
            .CancelCutOffHours = CInt(numCancelCutOffHours.Value)
            .MenuSequence = CInt(numMenuSequence.Value)

            ' When TemplateID is -1, the mode is forced to Unauthenticated and the menu text is
            ' read from the unauthenticated text box, so cboMode is ignored.
            If .TemplateID = -1 Then
                .MenuText = txtUnauthenticatedMenuText.Text
                .Mode = WebTemplateMode.Unauthenticated
            Else
                .MenuText = txtMenuText.Text
                .Mode = CType(cboMode.CheckValueSelected, WebTemplateMode)
            End If

            .Outlook = chkOutlook.Checked

            ' Only one of MaxDate or MaxDays is written, chosen by the combo text. Whichever is
            ' not chosen keeps the value the object already held, and UseMaxDays records which one
            ' applies.
            If cboMaxDays.Text = "Specific Date" Then
                .UseMaxDays = False
                .MaxDate = calMaxDays.DateSelected
            Else
                .UseMaxDays = True
                .MaxDays = CInt(txtMaxDays.Value)
            End If

            .MaxBookingsPerDate = CInt(numMaxBookingsPerDate.Value)
            .MaxBookingsPerDateRange = CInt(numMaxBookingsPerDateRange.Value)

            ' The four new-booking cutoff fields are written only in the day-based branch.
            ' Choosing "Specific Date" sets MinDate and leaves them unchanged, unlike the cancel
            ' cutoff fields above, which are always written.
            If cboMinDays.Text = "Specific Date" Then
                .UseMinDays = False
                .MinDate = calMinDays.DateSelected
            Else
                .UseMinDays = True
                .MinUseCutOff = chkNewBookingUseCutoff.Checked
                .MinCutOffTime = timNewBookingCutOffTime.TimeSelected
                .MinCutOffDays = CInt(numNewBookingCutOffDays.Value)
                .MinCutOffHours = CInt(numNewBookingCutOffHours.Value)
            End If

            .Categories = pikCategories.Items
            .EventTypes = pikEventTypes.Items
            .Rooms = rpRooms.Rooms
            ' The translations are taken from the grid's DataSource, so that source must be a
            ' DataView or the cast throws.
            .Translations = CType(dgvTranslations.DataSource, DataView)

            .EventName = txtEventName.Text
            .EventTypeID = CType(cboEventType.CheckValueSelected, Integer)
            .StartTime = timStartTime.TimeSelected
            .EndTime = timEndTime.TimeSelected
            .BuildingID = CType(cboBuilding.SelectedValue, Integer)
            .TimeZoneID = CType(cboTimeZone.CheckValueSelected, Integer)
            .OutlookHeaderID = CType(cboOutlookHeader.CheckValueSelected, Integer)
            .OutlookFooterID = CType(cboOutlookFooter.CheckValueSelected, Integer)
            .OutlookSubject = txtOutlookSubject.Text
            .VideoConference = chkVideoConference.Checked
            ' The stored flag is the inverse of the checkbox: checking "available at checkout"
            ' sets NoEasyPass to False.
            .NoEasyPass = Not chkAvailableAtCheckout.Checked
            .FeatureID = CType(cboFeature.CheckValueSelected, Integer)
            .DefaultSetupTypeID = CType(cboDefaultSetupType.CheckValueSelected, Integer)
            .WebApp = chkEnableForWebApp.Checked

            ' The whole selected-group view is handed over as built by MoveLDAPGroups and
            ' FillLDAPGroups, with whatever RowFilter it currently carries.
            .LDAPGroups = dvwAttendeesSelected
            .UDFs = pikUDFs.Items
            .Parameters = dvwRegistry

            'T&C 
            If rdoHTML.Checked Then
                'Get HTML content In rich text box
                .TermsAndConditions = txtHTML.BodyHtml
            Else
                'Get plain text content In text box
                .TermsAndConditions = txtPlainText.Text
            End If
        End With

    End Sub

    Protected Overrides Sub SetLabels()
        MyBase.SetLabels()

        ' The rooms tab caption follows the configured plural room title rather than fixed text.
        tabRooms.Text = TELLERASettings.RoomTitlePlural

    End Sub

    ''' <summary>
    ''' Binds each combo to its lookup list. Several combos call List.Statuses with different flag
    ''' sets, so each status combo offers its own subset.
    ''' </summary>
    Protected Overrides Sub SetFieldDataSources()
        Dim dvwSetups As DataView

        MyBase.SetFieldDataSources()

        ' The third argument is True only when the template being edited is already in Request
        ' mode.
        cboMode.DataSource = LocalList.WebTemplateModes(False, False, CType(TELLERAObject, WebTemplate).Mode = WebTemplateMode.Request)
        cboReserveStatus.DataSource = List.Statuses(False, True, True, True, False)
        cboRequestStatus.DataSource = List.Statuses(False, True, True, True, False)
        cboConflictStatus.DataSource = List.Statuses(False, False, True, True, True)
        cboCancelStatus.DataSource = List.Statuses(False, False, False, False, True)
        cboRuleViolationStatus.DataSource = List.Statuses(False, True, True, True, False)
        cboEventType.DataSource = List.EventTypes(True, True)
        dvwSetups = List.SetupTypes(True, False, False)
        ' Keeps any filter the list already has and narrows it to web-requestable setups plus the
        ' template's current default. For example, existing filter "Active = 1" with
        ' DefaultSetupTypeID 5 becomes "(Active = 1) AND (AllowWebRequest = 1 OR ID = 5)". This
        ' keeps the saved default visible even if it no longer allows web requests.
        If dvwSetups.RowFilter = String.Empty Then
            dvwSetups.RowFilter = "AllowWebRequest = 1 OR ID = " & CType(TELLERAObject, WebTemplate).DefaultSetupTypeID
        Else
            dvwSetups.RowFilter = "(" & dvwSetups.RowFilter & ") AND (AllowWebRequest = 1 OR ID = " & CType(TELLERAObject, WebTemplate).DefaultSetupTypeID & ")"
        End If
        cboDefaultSetupType.DataSource = dvwSetups
        ' The building combo's data source depends on the template's BuildingType. When the type
        ' matches none of the three cases, DataSource is left as it was.
        Select Case CType(TELLERAObject, WebTemplate).BuildingType
            Case BuildingViewType.Area
                cboBuilding.DataSource = List.Areas(0, False, False, True)
            Case BuildingViewType.Building
                cboBuilding.DataSource = List.Buildings(True, False, True)
            Case BuildingViewType.View
                cboBuilding.DataSource = List.Views(False, 0, False)
        End Select
        ' All three lists are given to the control whatever its current data source is.
        cboBuilding.Buildings = List.Buildings(True, False, True)
        cboBuilding.Areas = List.Areas(0, False, False, True)
        cboBuilding.Views = List.Views(False, 0, False)
        cboTimeZone.DataSource = List.TimeZones(False, -1, False, False, True)
        cboCancelBookingInProgressStatus.DataSource = List.Statuses(True, False, False, False, True)
        cboOutlookHeader.DataSource = List.Messages(True)
        cboOutlookFooter.DataSource = List.Messages(True)
        cboFeature.DataSource = List.RoomResourceFeatures()
    End Sub

    ''' <summary>
    ''' The label follows the control's current BuildingViewType. Area and building use the
    ''' configured singular titles; a view always shows "View:".
    ''' </summary>
    Private Sub SetDefaultBuildingLabel()
        Try
            Select Case cboBuilding.BuildingViewType
                Case BuildingViewType.Area
                    lblBuilding.Text = TELLERASettings.AreaTitleSingular & ":"

                Case BuildingViewType.Building
                    lblBuilding.Text = TELLERASettings.BuildingTitleSingular & ":"

                Case BuildingViewType.View
                    lblBuilding.Text = "View:"
            End Select
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Moves groups between the two lists only by changing each row's Selected value. Rows stay in
    ''' their tables; the grids then show the change because FillLDAPGroups reapplies the stored
    ''' filters.
    ''' </summary>
    Private Sub MoveLDAPGroups(ByVal intAction As ListAction)
        Dim strGroups As String
        Dim dvrCurrent As DataRowView
        Dim dwr As DataRow
        Dim dgvr As DataGridViewRow
        Dim dcl As DataColumn

        Try
            Cursor = Cursors.WaitCursor

            strGroups = String.Empty

            Select Case intAction
                Case ListAction.AddSelected
                    'Add the selected groups from the Available list to the Selected list
                    For Each dgvr In dgvAvailable.SelectedRows
                        ' Column 1 of each highlighted row supplies the LDAPID, with apostrophes
                        ' doubled for the filter syntax. For example, rows O'Neil and Staff build
                        ' "'O''Neil','Staff',". Mid then drops the trailing comma, giving "LDAPID
                        ' In ('O''Neil','Staff')".
                        strGroups &= "'" & dgvr.Cells(1).Value.Replace("'", "''") & "',"
                    Next

                    strGroups = Mid(strGroups, 1, strGroups.Length - 1)
                    strGroups = "LDAPID In (" & strGroups & ")"

                    dvwAttendeesAvailable.RowFilter = strGroups

                    ' For each matching available row, the selected view is narrowed to the same
                    ' LDAPID to check whether the group is already in the selected table.
                    For Each dvrCurrent In dvwAttendeesAvailable
                        dvwAttendeesSelected.RowFilter = "LDAPID = '" & dvrCurrent("LDAPID").ToString.Replace("'", "''") & "'"
                        If dvwAttendeesSelected.Count = 0 Then
                            'The Group is not alredy in the Selected list
                            dwr = dtbAttendeesSelected.NewRow
                            ' A new selected row copies every column of the available row except
                            ' Selected, which is set explicitly. This works because
                            ' dtbAttendeesSelected was cloned from the available table's schema in
                            ' FillLDAPGroups.
                            For Each dcl In dtbAttendeesSelected.Columns
                                If dcl.ColumnName = "Selected" Then
                                    dwr(dcl.ColumnName) = ListType.Selected
                                Else
                                    dwr(dcl.ColumnName) = dvrCurrent.Row(dcl.ColumnName)
                                End If
                            Next
                            dtbAttendeesSelected.Rows.Add(dwr)
                        Else
                            'The Group is already in the Selected list
                            '(but it's not selected, for some reason)
                            For Each dvr As DataRowView In dvwAttendeesSelected
                                dvr("Selected") = ListType.Selected
                            Next
                        End If
                        ' The available row is also flagged, so both tables agree on the group's
                        ' state.
                        dvrCurrent.BeginEdit()
                        dvrCurrent("Selected") = ListType.Selected
                    Next

                Case ListAction.RemoveAll
                    'Remove all groups from the Selected list (make the entire list available again)
                    For Each dvrCurrent In dvwAttendeesSelected
                        dvrCurrent.BeginEdit()
                        dvrCurrent("Selected") = ListType.NotSelected
                        'Free up the item in the Available list that matches the Cleared item, if applicable
                        dvwAttendeesAvailable.RowFilter = "LDAPID = '" & dvrCurrent("LDAPID").ToString.Replace("'", "''") & "'"
                        If dvwAttendeesAvailable.Count > 0 Then
                            For Each dvr As DataRowView In dvwAttendeesAvailable
                                dvr.BeginEdit()
                                dvr("Selected") = ListType.NotSelected
                            Next
                        End If
                    Next

                Case ListAction.RemoveSelected
                    'Remove the Selected groups from the Selected list (make them available again)
                    For Each dgvr In dgvSelected.SelectedRows
                        strGroups &= "'" & dgvr.Cells(1).Value.Replace("'", "''") & "',"
                    Next

                    strGroups = Mid(strGroups, 1, strGroups.Length - 1)
                    strGroups = "LDAPID In (" & strGroups & ")"

                    dvwAttendeesSelected.RowFilter = strGroups

                    For Each dvrCurrent In dvwAttendeesSelected
                        dvrCurrent.BeginEdit()
                        dvrCurrent("Selected") = ListType.NotSelected
                        'Free up the item in the Available List that matches the Removed item, if applicable
                        dvwAttendeesAvailable.RowFilter = "LDAPID = '" & dvrCurrent("LDAPID").ToString.Replace("'", "''") & "'"
                        If dvwAttendeesAvailable.Count > 0 Then
                            For Each dvr As DataRowView In dvwAttendeesAvailable
                                dvr.BeginEdit()
                                dvr("Selected") = ListType.NotSelected
                            Next
                        End If
                    Next
            End Select
            ' Commits the pending edits in both tables before the views are refiltered and
            ' rebound.
            dvwAttendeesAvailable.Table.AcceptChanges()
            dvwAttendeesSelected.Table.AcceptChanges()

            ' Marks the form dirty; FillLDAPGroups then replaces the temporary filters set above
            ' with the stored ones and refreshes the grids.
            DataChanged = True

            FillLDAPGroups()

        Catch ex As Exception
            ErrorHandler(ex)

        Finally
            Cursor = Cursors.Default

        End Try

    End Sub

    ''' <summary>
    ''' Add and Remove Selected depend on highlighted rows, while Remove All needs only that the
    ''' Selected grid has rows.
    ''' </summary>
    Private Sub ButtonControlLDAPGroups()
        Try
            btnAddSelected.Enabled = (dgvAvailable.SelectedRows.Count > 0)
            btnRemoveSelected.Enabled = (dgvSelected.SelectedRows.Count > 0)
            btnRemoveAll.Enabled = (dgvSelected.Rows.Count > 0)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Function LDAPGroups() As DataView
        ' Looks up groups by the raw search box text through the one-argument overload, without
        ' the wildcard conversion FillLDAPGroups applies.
        Return Common.Globals.Functions.LDAPGroups(txtSearch.Text)
    End Function

    Private Sub FillLDAPGroups()
        ' A non-initial refresh, which reloads the available list only if the search text has
        ' changed.
        FillLDAPGroups(False)
    End Sub

    ''' <summary>
    ''' Reloads, re-marks and rebinds the two LDAP group grids. The available list is reloaded only
    ''' on the first call or after the search text changes; the selected table lives across reloads.
    ''' </summary>
    Private Sub FillLDAPGroups(ByVal blnInitialLoad As Boolean)
        Dim blnFilter As Boolean

        Try
            If blnInitialLoad Then
                ' A fixed literal is stored so that the next non-initial call sees the box text,
                ' even an empty one, as changed and performs a filtered load.
                strSearch = "zxqzxqzxq"
            ElseIf txtSearch.Text <> strSearch Then
                ' Asterisks become "%" before the lookup. Text without an asterisk is stored
                ' unchanged, so repeating the same search skips the reload.
                strSearch = txtSearch.Text.Replace("*", "%")
                blnFilter = True
            End If

            If blnInitialLoad OrElse blnFilter Then
                ' The second argument is False only on the initial load.
                dvwAttendeesAvailable = Common.Globals.Functions.LDAPGroups(strSearch, Not blnInitialLoad)
            End If

            ' Created once, as an empty copy of the available table's columns, so MoveLDAPGroups
            ' can copy rows across column by column.
            If dtbAttendeesSelected Is Nothing Then
                dtbAttendeesSelected = New DataTable("Data")
                dvwAttendeesSelected = New DataView
                dtbAttendeesSelected = dvwAttendeesAvailable.Table.Clone
                dvwAttendeesSelected.Table = dtbAttendeesSelected
            End If

            If blnFilter Then
                'The Search Text has changed.
                'New results need to be loaded in order to Get all that match the new 
                'Criteria.  Then, enforce the designated filter.
                dvwAttendeesSelected.RowFilter = strFilterSelected
                ' A reload brings back fresh rows with no selection flags. Each group in the
                ' selected list gets its matching available row, if any, set to 1 again.
                If dvwAttendeesSelected.Count > 0 Then
                    For Each dvr As DataRowView In dvwAttendeesSelected
                        dvwAttendeesAvailable.RowFilter = "LDAPID = '" & dvr("LDAPID").ToString.Replace("'", "''") & "'"
                        If dvwAttendeesAvailable.Count > 0 Then
                            dvwAttendeesAvailable(0)("Selected") = 1
                        End If
                    Next
                End If
            End If

            ' The stored filters replace any temporary filter left by MoveLDAPGroups or the loop
            ' above before the views are bound.
            dvwAttendeesAvailable.RowFilter = strFilterAvailable
            dgvAvailable.DataSource = dvwAttendeesAvailable

            dvwAttendeesSelected.RowFilter = strFilterSelected
            dgvSelected.DataSource = dvwAttendeesSelected

            ' The headers show the visible row counts, for example "Available (12)" and "Selected
            ' (3)".
            dgvAvailable.Columns(0).HeaderText = "Available (" & dgvAvailable.Rows.Count & ")"
            dgvSelected.Columns(0).HeaderText = "Selected (" & dgvSelected.Rows.Count & ")"

            ButtonControlLDAPGroups()
            dgvAvailable.ClearSelection()
            dgvSelected.ClearSelection()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the registry view's filter from the template mode and the area combo, then calls
    ''' SetFilter. strFilter here is a form-level field, not a local, so it still holds this filter
    ''' when SetFilter runs.
    ''' </summary>
    Private Sub FillRegistry()
        Try
            strFilter = String.Empty
            ' A TemplateID of -1 always uses the first fixed mode set. Otherwise cboMode picks the
            ' set; for any other mode strFilter stays empty and only the area condition can apply.
            If CType(TELLERAObject, WebTemplate).TemplateID = -1 Then
                strFilter =
                    "(WebTemplateMode = -1 OR " &
                    "WebTemplateMode = 3 OR " &
                    "WebTemplateMode = 5 OR " &
                    "WebTemplateMode = 6)"
            Else
                Select Case CType(cboMode.CheckValueSelected, WebTemplateMode)
                    Case WebTemplateMode.Request
                        strFilter =
                            "(WebTemplateMode = 6 OR " &
                            "WebTemplateMode = 2 OR " &
                            "WebTemplateMode = 5 OR " &
                            "WebTemplateMode = 4)"

                    Case WebTemplateMode.RequestReserve, WebTemplateMode.RequestProxy
                        strFilter =
                            "(WebTemplateMode = -1 OR " &
                            "WebTemplateMode = 1 OR " &
                            "WebTemplateMode = 7 OR " &
                            "WebTemplateMode = 6 OR " &
                            "WebTemplateMode = 4)"
                End Select
            End If

            ' Adds an area condition unless "(all)" is chosen. For example, Request mode with area
            ' North gives "(WebTemplateMode = 6 OR WebTemplateMode = 2 OR WebTemplateMode = 5 OR
            ' WebTemplateMode = 4) AND Area = 'North'".
            If cboArea.Text <> "(all)" Then
                If strFilter = String.Empty Then
                    strFilter = "Area = '" & cboArea.Text.Replace("'", "''") & "'"
                Else
                    strFilter = "(" & strFilter & ") AND Area = '" & cboArea.Text.Replace("'", "''") & "'"
                End If
            End If
            dvwRegistry.RowFilter = strFilter

            SetFilter()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Picks mode values the same way FillRegistry does, then merges them with strWebTextRowFilter
    ''' before binding the web text grid.
    ''' </summary>
    Private Sub FillWebText()
        ' A local variable, so this method does not disturb the form-level strFilter that
        ' FillRegistry leaves for SetFilter.
        Dim strFilter As String = String.Empty

        Try
            If CType(TELLERAObject, WebTemplate).TemplateID = -1 Then
                strFilter =
                    "WebTemplateMode = -1 OR " &
                    "WebTemplateMode = 3 OR " &
                    "WebTemplateMode = 5 OR " &
                    "WebTemplateMode = 6"
            Else
                Select Case CType(cboMode.CheckValueSelected, WebTemplateMode)
                    Case WebTemplateMode.Request
                        strFilter =
                            "WebTemplateMode = 6 OR " &
                            "WebTemplateMode = 2 OR " &
                            "WebTemplateMode = 5 OR " &
                            "WebTemplateMode = 4"

                    Case WebTemplateMode.RequestReserve, WebTemplateMode.RequestProxy
                        strFilter =
                            "WebTemplateMode = -1 OR " &
                            "WebTemplateMode = 1 OR " &
                            "WebTemplateMode = 6 OR " &
                            "WebTemplateMode = 4"
                End Select
            End If

            ' Either filter is used alone when the other is empty; otherwise both are wrapped in
            ' parentheses and joined with AND. For example, "Page = 'Home'" plus the Request set
            ' gives "(Page = 'Home') AND (WebTemplateMode = 6 OR ...)".
            If strFilter = String.Empty Then
                dvwWebText.RowFilter = strWebTextRowFilter
            ElseIf strWebTextRowFilter = String.Empty Then
                dvwWebText.RowFilter = strFilter
            Else
                dvwWebText.RowFilter = "(" & strWebTextRowFilter & ") AND (" & strFilter & ")"
            End If

            dgvWebText.DataSource = dvwWebText

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

#End Region

#End Region

End Class
