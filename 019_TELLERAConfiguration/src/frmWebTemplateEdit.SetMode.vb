' Brings the web template edit form into line with the license keys, the mode chosen in cboMode
' and the video conference and Outlook check boxes, and SetMode can be called again whenever any
' of these change. It first sets a common baseline: licence-based labels and enables, room picker
' options, and a fixed tab order in which booking rules, defaults, categories, UDFs, parameters
' and web text are inserted only when missing, each placed after the nearest earlier tab. The mode
' branch then locks and clears fields for Exchange and EMSWO, or re-enables them for TELLERA, and
' binds the UDF picker to the WebTemplate held in TELLERAObject using mode-specific filters. Last
' it loads categories, shows the description tab and refreshes the registry and web text data
' through FillRegistry and FillWebText, passing any exception to the shared ErrorHandler.
Partial Public Class frmWebTemplateEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

#Region "Events"


    Private Sub SetMode()
        ' nIndex is never reset, so it holds 0 until a branch assigns it, and each later block
        ' sets it again before use.
        Dim nIndex As Integer
        Try
            ' Invitations can be edited when any one of the three listed license keys is present,
            ' but the Exchange, EMSWO and TELLERA-with-Outlook branches below override this state.
            chkAllowInvitations.Enabled = Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(TELLERA.Common.LicenseEnums.LicenseKey.MicrosoftGroupsTeams) OrElse Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(TELLERA.Common.LicenseEnums.LicenseKey.Mobile365Users) OrElse Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(TELLERA.Common.LicenseEnums.LicenseKey.Google)

            ' With a Google license the three captions are replaced, and nothing in this method
            ' sets them back, so they stay for the life of the form.
            If Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(TELLERA.Common.LicenseEnums.LicenseKey.Google) Then
                chkOutlook.Text = "Enable for TELLERA for Google Calendar:"
                chkAllowInvitations.Text = "Enable Integration to Google G Suite:"
                tabOutlookEmail.Text = "TELLERA for Google Calendar Conflicts"
            End If

            ' The room picker options are reset on each call, and Exchange and NotSet then turn
            ' off the secondary room display while TELLERA turns it on.
            rpRooms.IgnoreOverrideDescriptionCheck = False
            rpRooms.ShowOverrideDescriptionLabel = True
            rpRooms.HideOverrideDescriptionRooms = False

            ' These two controls are re-enabled here as a baseline, and the video conference and
            ' mode branches may disable them again.
            cboRequestStatus.Enabled = True
            chkMobileDeviceEnabled.Enabled = True

            ' The category picker filters come from form fields, so a category filter change
            ' belongs in those fields, not here.
            pikCategories.FilterAddAll = strCategoriesFilterAddAll
            pikCategories.FilterAvailable = strCategoriesFilterAvailable

            ' The Outlook conflicts tab is always removed first and is added back only in TELLERA
            ' mode with the Outlook option checked.
            If tabItem.TabPages.Contains(tabOutlookEmail) Then
                tabItem.TabPages.Remove(tabOutlookEmail)
            End If

            ' Booking rules goes first, or second when the description tab exists: with
            ' tabDescription at index 0, nIndex becomes 1; without it, nIndex keeps its default of
            ' 0.
            If Not tabItem.TabPages.Contains(tabBookingRules) Then
                If tabItem.TabPages.Contains(tabDescription) Then
                    nIndex = 1
                End If
                tabItem.TabPages.Insert(nIndex, tabBookingRules)
            End If
            ' Booking rules is certain to be present by now, so IndexOf returns a real position
            ' and defaults lands directly after it.
            If Not tabItem.TabPages.Contains(tabDefaults) Then
                tabItem.TabPages.Insert(tabItem.TabPages.IndexOf(tabBookingRules) + 1, tabDefaults)
            End If
            ' A video conference template cannot be mobile-enabled: mobile is cleared and locked,
            ' and the video conference tab follows defaults.
            If chkVideoConference.Checked Then
                If Not tabItem.TabPages.Contains(tabVideoConference) Then
                    tabItem.TabPages.Insert(tabItem.TabPages.IndexOf(tabDefaults) + 1, tabVideoConference)
                End If
                chkMobileDeviceEnabled.Checked = False
                chkMobileDeviceEnabled.Enabled = False
            Else
                If tabItem.TabPages.Contains(tabVideoConference) Then
                    tabItem.TabPages.Remove(tabVideoConference)
                End If
            End If

            ' Categories goes after the last tab in the chain that exists. For example, with no
            ' rooms tab and video conference at index 3, nIndex becomes 4.
            If Not tabItem.TabPages.Contains(tabCategories) Then
                If tabItem.TabPages.Contains(tabRooms) Then
                    nIndex = tabItem.TabPages.IndexOf(tabRooms) + 1
                ElseIf tabItem.TabPages.Contains(tabVideoConference) Then
                    nIndex = tabItem.TabPages.IndexOf(tabVideoConference) + 1
                ElseIf tabItem.TabPages.Contains(tabDefaults) Then
                    nIndex = tabItem.TabPages.IndexOf(tabDefaults) + 1
                ElseIf tabItem.TabPages.Contains(tabBookingRules) Then
                    nIndex = tabItem.TabPages.IndexOf(tabBookingRules) + 1
                ElseIf tabItem.TabPages.Contains(tabDescription) Then
                    nIndex = tabItem.TabPages.IndexOf(tabDescription) + 1
                Else
                    nIndex = 0
                End If
                tabItem.TabPages.Insert(nIndex, tabCategories)
            End If
            ' The LDAP groups tab is added only when LDAP authentication is on and the user has
            ' the matching security access, and it is never removed here when either condition
            ' becomes false.
            If Not tabItem.TabPages.Contains(tabLDAPGroups) AndAlso (Common.Globals.Variables.TELLERASettings.LDAP_Authenticate AndAlso Common.Globals.Variables.TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.[ConfigureWebTemplateLDAPGroups])) Then
                If tabItem.TabPages.Contains(tabEventTypes) Then
                    nIndex = tabItem.TabPages.IndexOf(tabEventTypes) + 1
                ElseIf tabItem.TabPages.Contains(tabCategories) Then
                    nIndex = tabItem.TabPages.IndexOf(tabCategories) + 1
                ElseIf tabItem.TabPages.Contains(tabRooms) Then
                    nIndex = tabItem.TabPages.IndexOf(tabRooms) + 1
                ElseIf tabItem.TabPages.Contains(tabVideoConference) Then
                    nIndex = tabItem.TabPages.IndexOf(tabVideoConference) + 1
                ElseIf tabItem.TabPages.Contains(tabDefaults) Then
                    nIndex = tabItem.TabPages.IndexOf(tabDefaults) + 1
                ElseIf tabItem.TabPages.Contains(tabBookingRules) Then
                    nIndex = tabItem.TabPages.IndexOf(tabBookingRules) + 1
                ElseIf tabItem.TabPages.Contains(tabDescription) Then
                    nIndex = tabItem.TabPages.IndexOf(tabDescription) + 1
                Else
                    nIndex = 0
                End If
                tabItem.TabPages.Insert(nIndex, tabLDAPGroups)
            End If

            ' UDFs goes after LDAP groups when that tab exists, and otherwise after the nearest
            ' earlier tab found by the same fallback chain.
            If Not tabItem.TabPages.Contains(tabUDFs) Then
                If tabItem.TabPages.Contains(tabLDAPGroups) Then
                    nIndex = tabItem.TabPages.IndexOf(tabLDAPGroups) + 1
                ElseIf tabItem.TabPages.Contains(tabEventTypes) Then
                    nIndex = tabItem.TabPages.IndexOf(tabEventTypes) + 1
                ElseIf tabItem.TabPages.Contains(tabCategories) Then
                    nIndex = tabItem.TabPages.IndexOf(tabCategories) + 1
                ElseIf tabItem.TabPages.Contains(tabRooms) Then
                    nIndex = tabItem.TabPages.IndexOf(tabRooms) + 1
                ElseIf tabItem.TabPages.Contains(tabVideoConference) Then
                    nIndex = tabItem.TabPages.IndexOf(tabVideoConference) + 1
                ElseIf tabItem.TabPages.Contains(tabDefaults) Then
                    nIndex = tabItem.TabPages.IndexOf(tabDefaults) + 1
                ElseIf tabItem.TabPages.Contains(tabBookingRules) Then
                    nIndex = tabItem.TabPages.IndexOf(tabBookingRules) + 1
                ElseIf tabItem.TabPages.Contains(tabDescription) Then
                    nIndex = tabItem.TabPages.IndexOf(tabDescription) + 1
                Else
                    nIndex = 0
                End If
                tabItem.TabPages.Insert(nIndex, tabUDFs)
            End If

            ' Because the previous block ensures the UDF tab exists, parameters follows UDFs and
            ' web text follows parameters.
            If Not tabItem.TabPages.Contains(tabParameters) Then
                tabItem.TabPages.Insert(tabItem.TabPages.IndexOf(tabUDFs) + 1, tabParameters)
            End If
            If Not tabItem.TabPages.Contains(tabWebText) Then
                tabItem.TabPages.Insert(tabItem.TabPages.IndexOf(tabParameters) + 1, tabWebText)
            End If

            ' The current conflict status is read before DataSource is replaced and written back
            ' afterwards, so the user's choice survives the rebinding. The last two Statuses
            ' arguments follow the Outlook check box.
            Dim nItem As Integer = CType(cboConflictStatus.CheckValueSelected, Integer)
            cboConflictStatus.DataSource = Common.List.Statuses(False, False, True, Not chkOutlook.Checked, Not chkOutlook.Checked)
            cboConflictStatus.SelectedValue = nItem
            ' The mode is read from the combo on every call, so changing the mode and calling this
            ' again applies the new branch.
            Select Case CType(cboMode.SelectedValue, Common.Constants.WebTemplateMode)
                Case Common.Constants.WebTemplateMode.Exchange
                    ' Exchange clears every status combo, zeroes the booking limits and default
                    ' setup type, and locks the video conference, checkout and Outlook options.
                    cboReserveStatus.SelectNothing()
                    cboRequestStatus.SelectNothing()
                    cboCancelStatus.SelectNothing()
                    cboConflictStatus.SelectNothing()
                    cboRuleViolationStatus.SelectNothing()
                    pnlDescription.Enabled = False
                    pnlBookingRequirements.Enabled = False
                    chkAllowInvitations.Checked = False
                    chkAllowCancelBookingInProgress.Checked = False
                    cboCancelBookingInProgressStatus.SelectedValue = 0
                    chkAllowEndNow.Checked = False
                    numMaxBookings.Value = 0
                    numMaxNumberMinutes.Value = 0
                    chkCancelUseCutoff.Checked = False
                    chkMobileDeviceEnabled.Checked = False
                    chkMobileDeviceEnabled.Enabled = False
                    chkVideoConference.Checked = False
                    ' Available at checkout is forced on and then locked, so an Exchange template
                    ' always saves it as true.
                    chkAvailableAtCheckout.Checked = True
                    chkVideoConference.Enabled = False
                    chkAvailableAtCheckout.Enabled = False
                    chkOutlook.Checked = False
                    chkOutlook.Enabled = False
                    pnlMaxBookingDates.Visible = False
                    cboDefaultSetupType.SelectedValue = 0
                    rpRooms.DisplaySecondary = False
                    ' Exchange and unrecognised modes share the -49 filter set, which applies
                    ' ParentTypeID to the preselected filter as well; TELLERA and EMSWO use -42 and
                    ' leave ParentTypeID out of that filter.
                    pikUDFs.FilterAddAll = "Selected <> 2 AND Active <> 0 AND ParentTypeID = -49 AND ParentUDFTypeID = 0"
                    pikUDFs.FilterAvailable = "Selected = 0 AND Active <> 0 AND ParentTypeID = -49 AND ParentUDFTypeID = 0"
                    pikUDFs.FilterPreselected = "Selected = 2 AND Active <> 0 AND ParentTypeID = -49 AND ParentUDFTypeID = 0"
                    pikUDFs.FilterSelected = "Selected = 1 AND ParentUDFTypeID = 0"
                    pikUDFs.Items = CType(TELLERAObject, WebTemplate).UDFs
                Case Common.Constants.WebTemplateMode.TELLERA
                    ' Both panels are re-enabled together, but only when the description panel was
                    ' disabled, which is the state left by the Exchange branch.
                    If pnlDescription.Enabled = False Then
                        pnlDescription.Enabled = True
                        pnlBookingRequirements.Enabled = True
                    End If
                    chkVideoConference.Enabled = True
                    chkAvailableAtCheckout.Enabled = True
                    rpRooms.DisplaySecondary = True
                    ' Outlook integration can be switched on with either an Outlook or a Google
                    ' license.
                    chkOutlook.Enabled = (Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(TELLERA.Common.LicenseEnums.LicenseKey.Outlook) Or Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(TELLERA.Common.LicenseEnums.LicenseKey.Google))
                    pnlMaxBookingDates.Visible = True
                    If chkOutlook.Checked Then
                        ' The Outlook tab removed at the top is added back at fixed index 4,
                        ' whatever tabs come before it.
                        If Not tabItem.TabPages.Contains(tabOutlookEmail) Then
                            tabItem.TabPages.Insert(4, tabOutlookEmail)
                        End If
                        ' With Outlook on, invitations are forced on and locked, and this is the
                        ' only branch that enables the rule violation status.
                        chkAllowInvitations.Checked = True
                        chkAllowInvitations.Enabled = False
                        cboRuleViolationStatus.Enabled = True
                    Else
                        ' Without Outlook, any rule violation status is cleared so a hidden value
                        ' cannot remain selected.
                        cboRuleViolationStatus.SelectNothing()
                        cboRuleViolationStatus.Enabled = False
                    End If
                    pikUDFs.FilterAddAll = "Selected <> 2 AND Active <> 0 AND ParentTypeID = -42 AND ParentUDFTypeID = 0"
                    pikUDFs.FilterAvailable = "Selected = 0 AND Active <> 0 AND ParentTypeID = -42 AND ParentUDFTypeID = 0"
                    pikUDFs.FilterPreselected = "Selected = 2 AND Active <> 0 AND ParentUDFTypeID = 0"
                    pikUDFs.FilterSelected = "Selected = 1 AND ParentUDFTypeID = 0"
                    ' Only TELLERA mode sets the PreSelected filters; other modes keep whatever
                    ' values these last held.
                    pikUDFs.FilterPreSelectedAddAll = "Selected <> 1 AND Active <> 0 AND ParentUDFTypeID = 0"
                    pikUDFs.FilterPreSelectedSelected = "Selected <> 0 AND ParentUDFTypeID = 0"

                    pikUDFs.Items = CType(TELLERAObject, WebTemplate).UDFs
                Case Common.Constants.WebTemplateMode.EMSWO
                    ' EMSWO keeps the description and booking panels usable but locks the same
                    ' optional features as Exchange and leaves the other status combos unchanged.
                    If pnlDescription.Enabled = False Then
                        pnlDescription.Enabled = True
                        pnlBookingRequirements.Enabled = True
                    End If
                    cboRuleViolationStatus.SelectNothing()
                    cboRuleViolationStatus.Enabled = False
                    chkAllowInvitations.Checked = False
                    chkAllowInvitations.Enabled = False
                    chkMobileDeviceEnabled.Checked = False
                    chkMobileDeviceEnabled.Enabled = False
                    chkVideoConference.Checked = False
                    chkAvailableAtCheckout.Checked = True
                    chkVideoConference.Enabled = False
                    chkAvailableAtCheckout.Enabled = False
                    chkOutlook.Checked = False
                    chkOutlook.Enabled = False
                    pnlMaxBookingDates.Visible = False
                    pikUDFs.FilterAddAll = "Selected <> 2 AND Active <> 0 AND ParentTypeID = -42 AND ParentUDFTypeID = 0"
                    pikUDFs.FilterAvailable = "Selected = 0 AND Active <> 0 AND ParentTypeID = -42 AND ParentUDFTypeID = 0"
                    pikUDFs.FilterPreselected = "Selected = 2 AND Active <> 0 AND ParentUDFTypeID = 0"
                    pikUDFs.FilterSelected = "Selected = 1 AND ParentUDFTypeID = 0"
                    pikUDFs.Items = CType(TELLERAObject, WebTemplate).UDFs
                ' NotSet changes only the secondary room display, and the UDF filters and items
                ' keep whatever a previous call set.
                Case Common.Constants.WebTemplateMode.NotSet
                    rpRooms.DisplaySecondary = False
                Case Else
                    pikUDFs.FilterAddAll = "Selected <> 2 AND Active <> 0 AND ParentTypeID = -49 AND ParentUDFTypeID = 0"
                    pikUDFs.FilterAvailable = "Selected = 0 AND Active <> 0 AND ParentTypeID = -49 AND ParentUDFTypeID = 0"
                    pikUDFs.FilterPreselected = "Selected = 2 AND Active <> 0 AND ParentTypeID = -49 AND ParentUDFTypeID = 0"
                    pikUDFs.FilterSelected = "Selected = 1 AND ParentUDFTypeID = 0"
                    pikUDFs.Items = CType(TELLERAObject, WebTemplate).UDFs
            End Select

            ' A template with no categories gets the default category list for the web template
            ' parent type with ID 0, and otherwise its own collection is bound.
            If CType(TELLERAObject, WebTemplate).Categories Is Nothing Then
                pikCategories.Items = Common.List.Categories(Common.Constants.CategoryParentType.WebTemplate, 0)
            Else
                pikCategories.Items = CType(TELLERAObject, WebTemplate).Categories
            End If

            ' The description tab is selected after all inserts, and the two fill methods run last
            ' so they see the final tabs and mode.
            tabItem.SelectedTab = tabDescription
            FillRegistry()
            FillWebText()

        Catch ex As Exception
            ' The exception is handled here and not rethrown, so controls changed before the
            ' failure keep their new state.
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
