' Loads the WebTemplate held in TELLERAObject into every control of the edit form, after the base
' EditForm has filled its own part. The flow branches on TemplateID. The values -1, -2 and -3 get
' fixed window titles, read-only descriptions and tab removals. Any other template fills the
' everyday user, cancel and booking restriction controls together. Category, event type,
' translation, registry and web text lists come from the object when already loaded, or are
' fetched fresh when they are Nothing. The method ends by syncing the cancel-in-progress controls
' through SetCancelBookingInProgress and SetCancelBookingInProgressStatus, calling SetMode, and
' only then attaching three CheckedChanged handlers.
#Region " Imports "

Imports TELLERA.SqlDtos
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.LicenseEnums

#End Region

Partial Public Class frmWebTemplateEdit
    Inherits Common.BaseObjects.EditForm

#Region " Private Methods & Functions "

    ''' <summary>
    ''' The base FillForm runs before any template value is written. Any exception goes to the
    ''' global ErrorHandler, and the Finally block restores the cursor even if filling stops
    ''' partway.
    ''' </summary>
    Protected Overrides Sub FillForm()
        Try
            Cursor = Cursors.WaitCursor

            Call MyBase.FillForm()

            ' Only visibility depends on the PAMAllowCriticalBookingChanges setting. The checkbox
            ' value is still loaded from AllowInvitations later, even when the checkbox is hidden.
            chkAllowInvitations.Visible = Common.Globals.Variables.TELLERASettings.PAMAllowCriticalBookingChanges

            ' The checkbox is shown only when the license key list contains VideoConference. Its
            ' Checked value is still filled from the template further down in either case.
            chkVideoConference.Visible = Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(LicenseKey.VideoConference)

            Call Common.Globals.Functions.SetHTMLEditorControl(txtHTML)
            ' These are DataView row filter expressions. "Add all" takes active rows not marked
            ' Selected = 2, and "available" takes active rows with Selected = 0.
            strCategoriesFilterAddAll = "Selected <> 2 AND Active <> 0"
            strCategoriesFilterAvailable = "Selected = 0 AND Active <> 0"

            ' Column 0 is made read-only separately, after the grid is bound. StandardTab = False
            ' keeps the Tab key moving between cells instead of leaving the grid.
            dgvTranslations.ReadOnly = False
            dgvTranslations.CellBorderStyle = DataGridViewCellBorderStyle.Single
            dgvTranslations.StandardTab = False

            ' All four time pickers get the user's time format here, before their TimeSelected
            ' values are assigned further down.
            timCancelCutOffTime.TimeFormat = Common.Globals.Variables.TELLERAUser.FormatTime
            timNewBookingCutOffTime.TimeFormat = Common.Globals.Variables.TELLERAUser.FormatTime
            timStartTime.TimeFormat = Common.Globals.Variables.TELLERAUser.FormatTime
            timEndTime.TimeFormat = Common.Globals.Variables.TELLERAUser.FormatTime

            ' Fill administrator text to combo boxes if mode is not add.
            If CType(TELLERAObject, WebTemplate).TemplateID <> 0 OrElse CType(TELLERAObject, WebTemplate).Copy OrElse CType(TELLERAObject, WebTemplate).Mode <> WebTemplateMode.AddChange Then
                ' Do not select Nothing.
                cboReserveStatus.SelectNothingFlag = False
                ' These combos are filled only for a saved template (TemplateID not 0), a copy, or
                ' a mode other than AddChange. A brand-new AddChange template keeps the combos'
                ' defaults.
                cboRequestStatus.SelectNothingFlag = False
                cboConflictStatus.SelectNothingFlag = False
                cboCancelStatus.SelectNothingFlag = False

                ' Fill statuses combos.
                cboReserveStatus.SelectedValue = CType(TELLERAObject, WebTemplate).ReserveStatusID
                cboRequestStatus.SelectedValue = CType(TELLERAObject, WebTemplate).RequestStatusID
                cboConflictStatus.SelectedValue = CType(TELLERAObject, WebTemplate).ConflictStatusID
                cboCancelStatus.SelectedValue = CType(TELLERAObject, WebTemplate).CancelStatusID

                ' The rule violation status is loaded only when the template is flagged Outlook.
                ' Otherwise that combo stays as it was.
                If CType(TELLERAObject, WebTemplate).Outlook Then
                    cboRuleViolationStatus.SelectNothingFlag = False
                    cboRuleViolationStatus.SelectedValue = CType(TELLERAObject, WebTemplate).RuleViolationStatusID
                End If
            End If

            ' Fill web template information.
            txtMenuText.Text = CType(TELLERAObject, WebTemplate).MenuText

            ' Fill categories.
            If CType(TELLERAObject, WebTemplate).Categories Is Nothing Then

                ' Categories Nothing means they were never loaded, so the full WebTemplate
                ' category list for parent ID 0 is fetched. Otherwise the view already on the
                ' object is reused.
                pikCategories.Items = List.Categories(CategoryParentType.WebTemplate, 0)
            Else

                pikCategories.Items = CType(TELLERAObject, WebTemplate).Categories
            End If

            ' Fill event types.
            If CType(TELLERAObject, WebTemplate).EventTypes Is Nothing Then

                ' Same pattern as categories, using the Web event type list for parent ID 0.
                pikEventTypes.Items = List.EventTypes(EventTypeParentType.Web, 0)
            Else

                pikEventTypes.Items = CType(TELLERAObject, WebTemplate).EventTypes
            End If

            If CType(TELLERAObject, WebTemplate).Translations Is Nothing Then

                ' Unlike categories and event types, fetched translations are stored back on the
                ' object. The grid is then bound to the object's own view, so cell edits land in
                ' that view.
                CType(TELLERAObject, WebTemplate).Translations = List.WebTemplateTranslations(0)
            End If
            dgvTranslations.DataSource = CType(TELLERAObject, WebTemplate).Translations
            ' Grid columns exist only after DataSource is set, so this must come after the
            ' binding.
            dgvTranslations.Columns(0).ReadOnly = True

            ' Fill description.
            txtDescription.Text = CType(TELLERAObject, WebTemplate).Description

            ' Fill mode.
            If CType(TELLERAObject, WebTemplate).Mode = WebTemplateMode.CreateEvent Then

                ' CreateEvent mode forces the template inactive and locks the checkbox. In other
                ' modes the checkbox is unlocked but its current state is left untouched.
                chkInactive.Enabled = False
                chkInactive.Checked = True
            Else

                chkInactive.Enabled = True
            End If
            cboMode.SelectedValue = CType(TELLERAObject, WebTemplate).Mode
            ' The mode cannot be changed once reservations exist for this template.
            cboMode.Enabled = Not CType(TELLERAObject, WebTemplate).ReservationsExist

            ' Fill outlook flag.
            chkOutlook.Checked = CType(TELLERAObject, WebTemplate).Outlook

            ' Fill terms & conditions.
            txtHTML.BodyHtml = CType(TELLERAObject, WebTemplate).TermsAndConditions
            ' The same TermsAndConditions text feeds both the HTML editor and the plain text box.
            txtPlainText.Text = CType(TELLERAObject, WebTemplate).TermsAndConditions

            ' Fill booking requirements.
            If CType(TELLERAObject, WebTemplate).TemplateID = -1 OrElse CType(TELLERAObject, WebTemplate).TemplateID = -2 OrElse CType(TELLERAObject, WebTemplate).TemplateID = -3 Then

                ' Built-in templates -1, -2 and -3 share this setup: a read-only description, the
                ' rooms override description label turned off, and the inactive checkbox hidden.
                txtDescription.ReadOnly = True
                rpRooms.ShowOverrideDescriptionLabel = False
                ShowInActiveCheckBox = False
                ' Required reservations and booking restrictions
                If Not CType(TELLERAObject, WebTemplate).UseMaxDays Then

                    ' UseMaxDays False selects the specific-date form: a date label, the calendar
                    ' holding MaxDate shown, and the day count hidden. True shows the day count
                    ' holding MaxDays instead.
                    lblMaxDays.Text = "Only Allow New Bookings Prior To This Date:"
                    lblMaxBookingsPerDateRange.Text = "Max No. Bookings Prior To Specified Date:" ' Use to be: Max No. Bookings Per Date Range: but unauthenticated web users have no date range.
                    cboMaxDays.Text = "Specific Date"
                    calMaxDays.DateSelected = CType(TELLERAObject, WebTemplate).MaxDate
                    calMaxDays.Visible = True
                    txtMaxDays.Visible = False
                Else

                    lblMaxDays.Text = "Only Allow New Bookings Within Range of This Many Days:"
                    lblMaxBookingsPerDateRange.Text = "Max No. Bookings Per Date Range:"
                    cboMaxDays.Text = "Range of Days"
                    txtMaxDays.Value = CType(TELLERAObject, WebTemplate).MaxDays
                    calMaxDays.Visible = False
                    txtMaxDays.Visible = True
                End If
                ' New Booking Restrictions
                If Not CType(TELLERAObject, WebTemplate).UseMinDays Then

                    ' UseMinDays False enables the MinDate calendar and disables the cut-off
                    ' panel. The Range of Days branch does the reverse.
                    cboMinDays.Text = "Specific Date"
                    calMinDays.DateSelected = CType(TELLERAObject, WebTemplate).MinDate
                    lblMinDays.Enabled = True
                    calMinDays.Enabled = True
                    pnlMinCutOff.Enabled = False
                Else

                    cboMinDays.Text = "Range of Days"
                    lblMinDays.Enabled = False
                    calMinDays.Enabled = False
                    pnlMinCutOff.Enabled = True
                    ' With MinUseCutOff on, the cut-off time and day count are filled and the
                    ' hours box is left alone. For example, time 17:00 with 1 day fills the picker
                    ' and day count only. With it off, only MinCutOffHours is filled.
                    chkNewBookingUseCutoff.Checked = CType(TELLERAObject, WebTemplate).MinUseCutOff
                    If chkNewBookingUseCutoff.Checked Then

                        timNewBookingCutOffTime.TimeSelected = CType(TELLERAObject, WebTemplate).MinCutOffTime
                        numNewBookingCutOffDays.Value = CType(TELLERAObject, WebTemplate).MinCutOffDays
                    Else

                        numNewBookingCutOffHours.Value = CType(TELLERAObject, WebTemplate).MinCutOffHours
                    End If
                End If
                ' Each built-in template sets its own title and fields. Template -1 fills none of
                ' the cancel cut-off or max bookings controls.
                Select Case CType(TELLERAObject, WebTemplate).TemplateID

                    Case -1 ' Everyday User
                        ' Set title.
                        Text = "Everyday User Process Template - (unauthenticated user)"
                        ' Fill everyday user information.
                        txtUnauthenticatedMenuText.Text = CType(TELLERAObject, WebTemplate).MenuText
                        ' Template -1 uses the unauthenticated menu text panel, hides booking
                        ' requirements and drops the Description tab. The Contains checks guard
                        ' each removal.
                        pnlUnauthenticatedMenuText.Visible = True
                        pnlBookingRequirements.Visible = False
                        ' set-up hierarchy.
                        If tabItem.TabPages.Contains(tabDescription) Then

                            tabItem.TabPages.Remove(tabDescription)
                        End If
                        ' With a web user limit of zero or less, template -1 also loses the UDFs
                        ' tab. The Categories tab is removed under the same condition after this
                        ' Select.
                        If Common.Globals.Variables.TELLERASettings.WebUserLimit <= 0 Then

                            If tabItem.TabPages.Contains(tabUDFs) Then

                                tabItem.TabPages.Remove(tabUDFs)
                            End If
                        End If
                        ' Secondary room display is turned off only for template -1.
                        rpRooms.DisplaySecondary = False

                        ' The menu sequence is hidden in all three built-in cases, even though -2
                        ' and -3 still load its value.
                        lblMenuSequence.Visible = False
                        numMenuSequence.Visible = False

                    Case -2 ' Everyday User(s)
                        ' Set title.
                        Text = "Everyday User Process Template - (authenticated user)"
                        ' Fill everyday user information.
                        chkAllowInvitations.Checked = CType(TELLERAObject, WebTemplate).AllowInvitations
                        chkAvailableToNewWebUsers.Checked = CType(TELLERAObject, WebTemplate).AvailableToNewWebUser
                        chkMobileDeviceEnabled.Checked = CType(TELLERAObject, WebTemplate).MobileDeviceEnabled
                        chkAllowCancelBookingInProgress.Checked = CType(TELLERAObject, WebTemplate).AllowCancelBookingInProgress
                        ' Template -2 loads both per-date limits and then the cancel cut-off,
                        ' branching like the new-booking cut-off: time and days when the checkbox
                        ' is on, hours otherwise.
                        cboCancelBookingInProgressStatus.SelectedValue = CType(TELLERAObject, WebTemplate).CancelBookingInProgressStatusID
                        chkAllowEndNow.Checked = CType(TELLERAObject, WebTemplate).AllowEndNow
                        numMaxBookings.Value = CType(TELLERAObject, WebTemplate).MaxBookings
                        numMaxNumberMinutes.Value = CType(TELLERAObject, WebTemplate).MaxNumberMinutes
                        numMenuSequence.Value = CType(TELLERAObject, WebTemplate).MenuSequence
                        ' Max No. Bookings Prior To (specific date/range of dates)
                        numMaxBookingsPerDate.Value = CType(TELLERAObject, WebTemplate).MaxBookingsPerDate
                        ' Max No. Bookings Per Date Range
                        numMaxBookingsPerDateRange.Value = CType(TELLERAObject, WebTemplate).MaxBookingsPerDateRange
                        ' The checkbox is set first because the branch below reads the control,
                        ' not the template field.
                        chkCancelUseCutoff.Checked = CType(TELLERAObject, WebTemplate).CancelUseCutOff
                        If chkCancelUseCutoff.Checked Then

                            timCancelCutOffTime.TimeSelected = CType(TELLERAObject, WebTemplate).CancelCutOffTime
                            numCancelCutOffDays.Value = CType(TELLERAObject, WebTemplate).CancelCutOffDays
                        Else

                            numCancelCutOffHours.Value = CType(TELLERAObject, WebTemplate).CancelCutOffHours
                        End If

                        lblMenuSequence.Visible = False
                        numMenuSequence.Visible = False

                    ' Template -3 fills the same fields as -2 with only the title differing. The
                    ' order of the CancelUseCutOff and MenuSequence assignments does not change
                    ' the result.
                    Case -3 ' Administrator
                        ' Set title.
                        Text = "Everyday User Process Template - (authenticated administrator)"
                        ' Fill everyday user information.
                        chkAllowInvitations.Checked = CType(TELLERAObject, WebTemplate).AllowInvitations
                        chkAvailableToNewWebUsers.Checked = CType(TELLERAObject, WebTemplate).AvailableToNewWebUser
                        chkMobileDeviceEnabled.Checked = CType(TELLERAObject, WebTemplate).MobileDeviceEnabled
                        chkAllowCancelBookingInProgress.Checked = CType(TELLERAObject, WebTemplate).AllowCancelBookingInProgress
                        cboCancelBookingInProgressStatus.SelectedValue = CType(TELLERAObject, WebTemplate).CancelBookingInProgressStatusID
                        chkAllowEndNow.Checked = CType(TELLERAObject, WebTemplate).AllowEndNow
                        numMaxBookings.Value = CType(TELLERAObject, WebTemplate).MaxBookings
                        numMaxNumberMinutes.Value = CType(TELLERAObject, WebTemplate).MaxNumberMinutes
                        chkCancelUseCutoff.Checked = CType(TELLERAObject, WebTemplate).CancelUseCutOff
                        numMenuSequence.Value = CType(TELLERAObject, WebTemplate).MenuSequence
                        ' Max No. Bookings Prior To (specific date/range of dates)
                        numMaxBookingsPerDate.Value = CType(TELLERAObject, WebTemplate).MaxBookingsPerDate
                        ' Max No. Bookings Per Date Range
                        numMaxBookingsPerDateRange.Value = CType(TELLERAObject, WebTemplate).MaxBookingsPerDateRange
                        ' When the cut-off is on, numCancelCutOffHours is not filled, so
                        ' SetCancelBookingInProgress later sees whatever value that control
                        ' already holds.
                        If chkCancelUseCutoff.Checked Then

                            timCancelCutOffTime.TimeSelected = CType(TELLERAObject, WebTemplate).CancelCutOffTime
                            numCancelCutOffDays.Value = CType(TELLERAObject, WebTemplate).CancelCutOffDays
                        Else

                            numCancelCutOffHours.Value = CType(TELLERAObject, WebTemplate).CancelCutOffHours
                        End If

                        lblMenuSequence.Visible = False
                        numMenuSequence.Visible = False
                End Select

                ' A Categories tab removal is reached only for template -1 with no web user
                ' allowance, matching the UDFs tab rule inside the Select.
                If CType(TELLERAObject, WebTemplate).TemplateID = -1 AndAlso Common.Globals.Variables.TELLERASettings.WebUserLimit <= 0 Then

                    If tabItem.TabPages.Contains(tabCategories) Then

                        tabItem.TabPages.Remove(tabCategories)
                    End If
                End If

                If CType(TELLERAObject, WebTemplate).TemplateID = -2 OrElse CType(TELLERAObject, WebTemplate).TemplateID = -3 Then

                    ' Templates -2 and -3 open on Description with focus on the max days combo.
                    ' The tab and focus are assigned again near the end of FillForm.
                    tabItem.SelectedTab = tabDescription
                    ' Default focus.
                    SelectControl(cboMaxDays)
                End If
            Else

                ' Fill everyday user information.
                chkAllowInvitations.Checked = CType(TELLERAObject, WebTemplate).AllowInvitations
                ' Ordinary templates fill the same everyday user fields as -2 and -3, then the max
                ' and min booking blocks used by the built-in branch.
                chkAvailableToNewWebUsers.Checked = CType(TELLERAObject, WebTemplate).AvailableToNewWebUser
                chkMobileDeviceEnabled.Checked = CType(TELLERAObject, WebTemplate).MobileDeviceEnabled
                chkAllowCancelBookingInProgress.Checked = CType(TELLERAObject, WebTemplate).AllowCancelBookingInProgress
                cboCancelBookingInProgressStatus.SelectedValue = CType(TELLERAObject, WebTemplate).CancelBookingInProgressStatusID
                chkAllowEndNow.Checked = CType(TELLERAObject, WebTemplate).AllowEndNow
                numMaxBookings.Value = CType(TELLERAObject, WebTemplate).MaxBookings
                numMaxNumberMinutes.Value = CType(TELLERAObject, WebTemplate).MaxNumberMinutes
                chkCancelUseCutoff.Checked = CType(TELLERAObject, WebTemplate).CancelUseCutOff
                ' As in the built-in cases, the checkbox must be set before the cut-off branch
                ' below reads it.
                numMenuSequence.Value = CType(TELLERAObject, WebTemplate).MenuSequence
                ' Cancel Cut-Off Time (in hrs)
                If chkCancelUseCutoff.Checked Then

                    timCancelCutOffTime.TimeSelected = CType(TELLERAObject, WebTemplate).CancelCutOffTime
                    numCancelCutOffDays.Value = CType(TELLERAObject, WebTemplate).CancelCutOffDays
                Else

                    numCancelCutOffHours.Value = CType(TELLERAObject, WebTemplate).CancelCutOffHours
                End If

                ' Required reservations and booking restrictions
                If Not CType(TELLERAObject, WebTemplate).UseMaxDays Then

                    ' The same specific-date versus range-of-days logic as the built-in branch,
                    ' driven by UseMaxDays.
                    lblMaxDays.Text = "Only Allow New Bookings Prior To This Date:"
                    lblMaxBookingsPerDateRange.Text = "Max No. Bookings Prior To Specified Date:" ' Use to be: Max No. Bookings Per Date Range: but unauthenticated web users have no date range.
                    cboMaxDays.Text = "Specific Date"
                    calMaxDays.DateSelected = CType(TELLERAObject, WebTemplate).MaxDate
                    calMaxDays.Visible = True
                    txtMaxDays.Visible = False
                Else

                    lblMaxDays.Text = "Only Allow New Bookings Within Range of This Many Days:"
                    lblMaxBookingsPerDateRange.Text = "Max No. Bookings Per Date Range:"
                    cboMaxDays.Text = "Range of Days"
                    txtMaxDays.Value = CType(TELLERAObject, WebTemplate).MaxDays
                    calMaxDays.Visible = False
                    txtMaxDays.Visible = True
                End If
                ' Max No. Bookings Prior To (specific date/range of dates)
                numMaxBookingsPerDate.Value = CType(TELLERAObject, WebTemplate).MaxBookingsPerDate
                ' Max No. Bookings Per Date Range
                numMaxBookingsPerDateRange.Value = CType(TELLERAObject, WebTemplate).MaxBookingsPerDateRange

                ' New Booking Restrictions
                If Not CType(TELLERAObject, WebTemplate).UseMinDays Then

                    ' The same new-booking restriction logic as the built-in branch, driven by
                    ' UseMinDays and MinUseCutOff.
                    cboMinDays.Text = "Specific Date"
                    calMinDays.DateSelected = CType(TELLERAObject, WebTemplate).MinDate
                    lblMinDays.Enabled = True
                    calMinDays.Enabled = True
                    pnlMinCutOff.Enabled = False
                Else

                    cboMinDays.Text = "Range of Days"
                    lblMinDays.Enabled = False
                    calMinDays.Enabled = False
                    pnlMinCutOff.Enabled = True
                    chkNewBookingUseCutoff.Checked = CType(TELLERAObject, WebTemplate).MinUseCutOff
                    If chkNewBookingUseCutoff.Checked Then

                        timNewBookingCutOffTime.TimeSelected = CType(TELLERAObject, WebTemplate).MinCutOffTime
                        numNewBookingCutOffDays.Value = CType(TELLERAObject, WebTemplate).MinCutOffDays
                    Else

                        numNewBookingCutOffHours.Value = CType(TELLERAObject, WebTemplate).MinCutOffHours
                    End If
                End If

                ' Default focus.
                SelectControl(txtDescription)
            End If

            ' Fill rooms.
            rpRooms.ParentID = CType(TELLERAObject, WebTemplate).TemplateID

            ' Fill event information.
            txtEventName.Text = CType(TELLERAObject, WebTemplate).EventName
            ' The event type and both times are set after the pickers got the user's time format.
            cboEventType.SelectedValue = CType(TELLERAObject, WebTemplate).EventTypeID
            timStartTime.TimeSelected = CType(TELLERAObject, WebTemplate).StartTime
            timEndTime.TimeSelected = CType(TELLERAObject, WebTemplate).EndTime

            ' Fill outlook information.
            cboOutlookHeader.SelectedValue = CType(TELLERAObject, WebTemplate).OutlookHeaderID
            cboOutlookFooter.SelectedValue = CType(TELLERAObject, WebTemplate).OutlookFooterID
            txtOutlookSubject.Text = CType(TELLERAObject, WebTemplate).OutlookSubject

            chkVideoConference.Checked = CType(TELLERAObject, WebTemplate).VideoConference

            ' Fill available at checkout.
            chkAvailableAtCheckout.Checked = Not CType(TELLERAObject, WebTemplate).NoEasyPass

            ' Fill feature.
            cboFeature.SelectedValue = CType(TELLERAObject, WebTemplate).FeatureID

            ' The default setup type is loaded like the other ID-backed combos, by SelectedValue.
            cboDefaultSetupType.SelectedValue = CType(TELLERAObject, WebTemplate).DefaultSetupTypeID

            ' Set web app.
            If CType(TELLERAObject, WebTemplate).TemplateID = 0 Then
                ' For an unsaved template (ID 0) with an empty description, the web app flag
                ' defaults to checked. For example, an unsaved copy that already has a description
                ' keeps its stored WebApp value.
                If txtDescription.Text = String.Empty Then
                    chkEnableForWebApp.Checked = True
                Else
                    chkEnableForWebApp.Checked = CType(TELLERAObject, WebTemplate).WebApp
                End If
            Else

                chkEnableForWebApp.Checked = CType(TELLERAObject, WebTemplate).WebApp
            End If

            ' Fill building.
            cboBuilding.BuildingViewType = CType(TELLERAObject, WebTemplate).BuildingType
            ' The view type is set before the building is selected, so the selection applies to
            ' that view of buildings.
            cboBuilding.SelectedValue = CType(TELLERAObject, WebTemplate).BuildingID
            cboTimeZone.SelectedValue = CType(TELLERAObject, WebTemplate).TimeZoneID
            ' A time zone limit above 1 always allows editing the time zone. Otherwise a template
            ' with a time zone set is locked.
            If Common.Globals.Variables.TELLERASettings.TimeZoneLimit > 1 Then

                cboTimeZone.Enabled = True
            Else

                ' With no time zone stored, the combo is enabled only when no building with ID
                ' above 0 exists. For example, a count of 3 disables it and a count of 0 enables
                ' it. If the reader returns no row, Enabled is left unchanged.
                If CType(TELLERAObject, WebTemplate).TimeZoneID = 0 Then

                    Dim objDataAccessComponent As New DataAccessComponent
                    Dim dtrReader As DataTableReader = objDataAccessComponent.ExecuteReader("SELECT COUNT(ID) AS BuildingCount FROM dbo.tblBuilding WHERE ID > 0")

                    If dtrReader.Read Then

                        cboTimeZone.Enabled = dtrReader("BuildingCount") = 0
                    End If
                    ' The reader is closed and the data access component disposed once the single
                    ' count has been read.
                    dtrReader.Close()
                    dtrReader = Nothing

                    objDataAccessComponent.Dispose()
                Else

                    cboTimeZone.Enabled = False
                End If
            End If

            ' Fill label for customized (webtext) default building.
            SetDefaultBuildingLabel()

            ' Fill existing rooms information.
            If CType(TELLERAObject, WebTemplate).Rooms IsNot Nothing Then rpRooms.Rooms = CType(TELLERAObject, WebTemplate).Rooms

            ' Call LoadRooms routine from user control.
            rpRooms.LoadRooms()

            ' LDAP groups are filled before the selected grid is built from the template's
            ' assigned groups below.
            FillLDAPGroups(True)

            ' Fill user defined fields.
            Select Case CType(cboMode.SelectedValue, WebTemplateMode)

                ' CreateEvent mode restricts the UDF picker to day-event UDFs with ParentUDFTypeID
                ' 0. Any other mode leaves the picker filters unchanged. The cast reads the combo
                ' value set earlier, not the template field.
                Case WebTemplateMode.CreateEvent
                    pikUDFs.FilterAddAll = "Selected <> 2 AND Active <> 0 AND ParentTypeID = " & CType(ParentType.DayEvent, SByte) & " AND ParentUDFTypeID = 0"
                    pikUDFs.FilterAvailable = "Selected = 0 AND Active <> 0 AND ParentTypeID = " & CType(ParentType.DayEvent, SByte) & " AND ParentUDFTypeID = 0"
                    pikUDFs.FilterPreselected = "Selected = 2 AND Active <> 0 AND ParentTypeID = " & CType(ParentType.DayEvent, SByte) & " AND ParentUDFTypeID = 0"
                    pikUDFs.FilterSelected = "Selected = 1 AND ParentUDFTypeID = 0"

                ' Both AddChange modes use reservation UDFs. Here the preselected filter has no
                ' ParentTypeID clause, unlike the CreateEvent case.
                Case WebTemplateMode.AddChange, WebTemplateMode.AddChangeNotPending
                    pikUDFs.FilterAddAll = "Selected <> 2 AND Active <> 0 AND ParentTypeID = " & CType(ParentType.Reservation, SByte) & " AND ParentUDFTypeID = 0"
                    pikUDFs.FilterAvailable = "Selected = 0 AND Active <> 0 AND ParentTypeID = " & CType(ParentType.Reservation, SByte) & " AND ParentUDFTypeID = 0"
                    pikUDFs.FilterPreselected = "Selected = 2 AND Active <> 0 AND ParentUDFTypeID = 0"
                    pikUDFs.FilterSelected = "Selected = 1 AND ParentUDFTypeID = 0"
            End Select
            ' The filters are in place before Items is assigned, so the picker's lists are built
            ' under them.
            pikUDFs.Items = CType(TELLERAObject, WebTemplate).UDFs

            ' Each LDAP group assigned to the template becomes a row in dtbAttendeesSelected
            ' marked Selected = 1. Rows already in that table stay.
            For Each drvAssigned As DataRowView In CType(TELLERAObject, WebTemplate).LDAPGroups

                Dim drwSelected As DataRow = dtbAttendeesSelected.NewRow
                With drwSelected
                    .Item("LDAPID") = drvAssigned("LDAPID")
                    .Item("Description") = drvAssigned("Description")
                    .Item("Selected") = 1
                    dtbAttendeesSelected.Rows.Add(drwSelected)
                End With
            Next
            ' The header shows the selected grid's row count, so three groups would read "Selected
            ' (3)".
            dgvSelected.Columns(0).HeaderText = "Selected (" & dgvSelected.Rows.Count & ")"

            If CType(TELLERAObject, WebTemplate).Parameters IsNot Nothing Then

                ' The form works on a copy of the object's registry table. Sort is applied to the
                ' new view, while RowFilter is kept in a field instead of being set on it.
                dvwRegistry = New DataView(CType(TELLERAObject, WebTemplate).Parameters.Table.Copy)
                dvwRegistry.Sort = CType(TELLERAObject, WebTemplate).Parameters.Sort
                strRegistryRowFilter = CType(TELLERAObject, WebTemplate).Parameters.RowFilter
            Else

                ' With no parameters on the object, a fresh registry view is loaded and its own
                ' row filter remembered.
                dvwRegistry = LocalList.Registry(0, ParentType.NotSet)
                strRegistryRowFilter = dvwRegistry.RowFilter
            End If
            ' The area combo is built from whichever registry view was chosen above.
            Common.BaseObjects.Functions.SetAreas(dvwRegistry, cboArea)

            If CType(TELLERAObject, WebTemplate).WebText IsNot Nothing Then

                ' Web text follows the same copy-or-load pattern as the registry parameters.
                dvwWebText = New DataView(CType(TELLERAObject, WebTemplate).WebText.Table.Copy)
                dvwWebText.Sort = CType(TELLERAObject, WebTemplate).WebText.Sort
                strWebTextRowFilter = CType(TELLERAObject, WebTemplate).WebText.RowFilter
            Else

                dvwWebText = LocalList.WebText(WebTextParentType.NotSet, ParentType.NotSet, 0)
                strWebTextRowFilter = dvwWebText.RowFilter
            End If

            ' The LDAP tab is removed unless the LDAP license key is present and the user has the
            ' LDAP group security access. Either one missing removes it.
            If Not Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(LicenseKey.LDAP) OrElse Not Common.Globals.Variables.TELLERAUser.SecurityAccess(SecurityProcess.[ConfigureWebTemplateLDAPGroups]) Then

                tabItem.TabPages.Remove(tabLDAPGroups)
                tabItem.SelectedTab = tabDescription
            End If

            ' This runs after all cancel values are loaded because it reads numCancelCutOffHours
            ' and the in-progress checkbox. SetMode follows.
            SetCancelBookingInProgress()
            SetMode()


            ' Every template except -1 ends on the Description tab with focus on the description
            ' box, replacing any tab or focus chosen earlier.
            If CType(TELLERAObject, WebTemplate).TemplateID <> -1 Then
                ' Make a Description tab first tab
                tabItem.SelectedTab = tabDescription
                ' Default focus.
                SelectControl(txtDescription)
            Else
                ' Booking Requirements
                ' Hide the max booking dates option in the limits table, because It only applies to the rooms.
                pnlMaxBookingDates.Visible = False
                ' The LDAP tab may already be gone from the license or security check, hence the
                ' Contains guard. Template -1 then opens on Booking Rules with focus on its menu
                ' text.
                If tabItem.TabPages.Contains(tabLDAPGroups) Then
                    tabItem.TabPages.Remove(tabLDAPGroups)
                End If
                tabItem.SelectedTab = tabBookingRules
                SelectControl(txtUnauthenticatedMenuText)
            End If

            ' The legend lists the two placeholders, %1% and %2%.
            Dim strLegend As String = "%1% = Reservation ID" & ControlChars.NewLine
            strLegend &= "%2% = Event Name"
            lblLegend.Text = strLegend

            ' The handlers are attached only after every value is loaded, so the assignments above
            ' do not raise these subscriptions.
            AddHandler chkVideoConference.CheckedChanged, AddressOf chkVideoConference_CheckedChanged
            AddHandler chkOutlook.CheckedChanged, AddressOf chkOutlook_CheckedChanged
            AddHandler chkMobileDeviceEnabled.CheckedChanged, AddressOf chkMobileDeviceEnabled_CheckedChanged

        Catch ex As Exception
            ' Any failure while filling is reported through the global ErrorHandler, and the form
            ' stays open partly filled.
            Common.Globals.Functions.ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Nonzero cancel cut-off hours rule out cancelling a booking in progress: the checkbox is
    ''' cleared, the status reset to 0, and both locked. For example, 2 hours locks them, while 0
    ''' unlocks the checkbox and the status follows it.
    ''' </summary>
    Private Sub SetCancelBookingInProgress()
        Try
            If numCancelCutOffHours.Value <> 0 Then
                chkAllowCancelBookingInProgress.Checked = False
                cboCancelBookingInProgressStatus.SelectedValue = 0
                cboCancelBookingInProgressStatus.Enabled = False
                chkAllowCancelBookingInProgress.Enabled = False
            Else
                chkAllowCancelBookingInProgress.Enabled = True
            End If
            ' This is called on both paths so the status combo always matches the checkbox state.
            SetCancelBookingInProgressStatus()
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The status combo is editable only while cancel-in-progress is checked. Unchecking resets it
    ''' to 0 so no stale status remains.
    ''' </summary>
    Private Sub SetCancelBookingInProgressStatus()
        Try
            If Not chkAllowCancelBookingInProgress.Checked Then
                cboCancelBookingInProgressStatus.SelectedValue = 0
                cboCancelBookingInProgressStatus.Enabled = False
            Else
                cboCancelBookingInProgressStatus.Enabled = True
            End If
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
