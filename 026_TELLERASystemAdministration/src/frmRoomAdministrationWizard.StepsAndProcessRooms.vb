' Walks the user through a sequence of steps that attach views, notification rules, users,
' templates, kiosk profiles, domains and academic units to the rooms chosen on the first step, or
' remove them from those rooms, then sends everything to one stored procedure. The field intMode
' holds the current WizardMode step and is shared by all the navigation code. MoveNext and
' MovePrevious change it, skip steps the license does not cover, and switch which panel is
' visible. Entering the Views step calls SetItems, which reloads every picker for the current room
' selection and mode through SetRadioText and SetPicker. ProcessRooms reads the pickers back into
' XML ID lists, runs the procedure, and then either restarts at Rooms or closes the form.
Imports System.Data.SqlClient
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Partial Public Class frmRoomAdministrationWizard
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region "Fields and Enums"
    ''' <summary>
    ''' Wizard steps in display order, numbered 0 (Rooms) to 10 (AcademicUnits). MoveNext and
    ''' MovePrevious step intMode by one through these values, so the declared order is the page
    ''' order and must match the skip tests and Select Case branches below.
    ''' </summary>
    Private Enum WizardMode
        Rooms
        Views
        NotificationRules
        GroupNotificationRules
        NoShowNotificationRulesBooking
        Users
        UserTemplates
        WebProcessTemplates
        KioskProfiles
        Domains
        AcademicUnits
    End Enum
#End Region

#Region "Subroutines"
    ''' <summary>
    ''' Advances one step, or runs ProcessRooms when the button already reads Finish. The caption
    ''' itself marks the last step, so any code that sets or compares "&amp;Finish" must use exactly
    ''' the same text.
    ''' </summary>
    Private Sub MoveNext()
        Try
            btnPrevious.Visible = True

            If btnNext.Text = "&Finish" Then
                ProcessRooms()
            Else
                ' Step forward first, then jump over steps whose module is not licensed before
                ' deciding which panel to show.
                intMode += 1

                'Here we test for paired modules that have been removed or turned off 
                'and skip passed them.
                'This should be extended if and when new leased modules are added where 
                'there is a paired relationship.
                If intMode = WizardMode.WebProcessTemplates AndAlso Not Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Web) Then
                    intMode += 1
                End If
                ' The Kiosk test comes after the Web test so that both skips can chain. For
                ' example, from UserTemplates (6) with neither Web nor Kiosk licensed, 6 becomes
                ' 7, then 8, then 9 (Domains) in a single click.
                If intMode = WizardMode.KioskProfiles AndAlso Not Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Kiosk) Then
                    intMode += 1
                End If
                ' Without AutoCall, GroupNotificationRules (3) moves past step 4 straight to Users
                ' (5). This test can sit after the later-step tests because step 4 comes before
                ' both of them.
                If intMode = WizardMode.NoShowNotificationRulesBooking AndAlso Not Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.AutoCall) Then
                    intMode += 1
                End If

                Select Case intMode
                    Case WizardMode.Views
                        ' The pickers are refilled every time the user moves forward from Rooms to
                        ' Views. A changed room selection or a switch between add and remove
                        ' therefore shows up in every later step.
                        SetItems()
                        pnlViews.Visible = True
                        pnlRooms.Visible = False
                    Case WizardMode.NotificationRules
                        pnlNotificationRules.Visible = True
                        pnlViews.Visible = False
                    Case WizardMode.GroupNotificationRules
                        pnlGroupNotificationRules.Visible = True
                        pnlNotificationRules.Visible = False
                    Case WizardMode.NoShowNotificationRulesBooking
                        pnlNoShowNotificationRulesBookings.Visible = True
                        pnlGroupNotificationRules.Visible = False
                    Case WizardMode.Users
                        pnlUsers.Visible = True
                        pnlNoShowNotificationRulesBookings.Visible = False
                        ' Users can be reached from NoShowNotificationRulesBooking or, when that
                        ' step is skipped, straight from GroupNotificationRules, so both possible
                        ' previous panels are hidden.
                        pnlGroupNotificationRules.Visible = False
                    Case WizardMode.UserTemplates
                        pnlUserTemplates.Visible = True
                        pnlUsers.Visible = False
                        ' Each step from UserTemplates onward becomes the last one when no later
                        ' licensed step follows. Here that applies when Web, Kiosk and Campus are
                        ' all missing; without Campus the Domains and AcademicUnits steps are
                        ' never reached.
                        If Not Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Web) AndAlso Not Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Kiosk) AndAlso Not Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Campus) Then
                            btnNext.Text = "&Finish"
                        End If
                    Case WizardMode.WebProcessTemplates
                        pnlWebTemplates.Visible = True
                        pnlUserTemplates.Visible = False
                        If Not Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Kiosk) AndAlso Not Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Campus) Then
                            btnNext.Text = "&Finish"
                        End If
                    Case WizardMode.KioskProfiles
                        pnlKioskProfiles.Visible = True
                        pnlWebTemplates.Visible = False
                        pnlUserTemplates.Visible = False
                        If Not Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Campus) Then
                            btnNext.Text = "&Finish"
                        End If
                    ' Domains can be reached from UserTemplates, WebProcessTemplates or
                    ' KioskProfiles depending on the skips, so every one of those panels is hidden
                    ' here.
                    Case WizardMode.Domains
                        pnlUserTemplates.Visible = False
                        pnlWebTemplates.Visible = False
                        pnlKioskProfiles.Visible = False
                        pnlNoShowNotificationRules.Visible = False
                        pnlNoShowNotificationRulesBookings.Visible = False
                        pnlDomains.Visible = True
                    Case WizardMode.AcademicUnits
                        pnlDomains.Visible = False
                        pnlAcademicUnits.Visible = True
                        ' AcademicUnits is always the final step, so intMode never passes it.
                        btnNext.Text = "&Finish"
                End Select

                ' Runs after every step change so the Next button's enabled state matches the
                ' newly shown step.
                EnableNext()
            End If
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Steps back one page, mirroring MoveNext. The skip tests run in reverse step order so that
    ''' skips can chain backwards: from Domains (9) with neither Kiosk nor Web licensed, 8 becomes
    ''' 7, then 6 (UserTemplates).
    ''' </summary>
    Private Sub MovePrevious()
        Try
            intMode -= 1

            'Here we test for paired modules that have been removed or turned off 
            'and skip passed them.
            'This should be extended if and when new leased modules are added where 
            'there is a paired relationship.
            If intMode = WizardMode.NoShowNotificationRulesBooking AndAlso Not Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.AutoCall) Then
                intMode -= 1
            End If
            If intMode = WizardMode.KioskProfiles AndAlso Not Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Kiosk) Then
                intMode -= 1
            End If
            If intMode = WizardMode.WebProcessTemplates AndAlso Not Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Web) Then
                intMode -= 1
            End If


            Select Case intMode
                ' Rooms is the first step, so the Previous button is hidden here. MoveNext shows
                ' it again on the next forward move.
                Case WizardMode.Rooms
                    btnPrevious.Visible = False
                    pnlRooms.Visible = True
                    pnlViews.Visible = False
                Case WizardMode.Views
                    pnlViews.Visible = True
                    pnlNotificationRules.Visible = False
                Case WizardMode.NotificationRules
                    pnlNotificationRules.Visible = True
                    pnlGroupNotificationRules.Visible = False
                ' Going back from Users skips NoShowNotificationRulesBooking when AutoCall is
                ' missing, so the Users panel is hidden here as well as the bookings panel.
                Case WizardMode.GroupNotificationRules
                    pnlGroupNotificationRules.Visible = True
                    pnlNoShowNotificationRulesBookings.Visible = False
                    pnlUsers.Visible = False
                Case WizardMode.NoShowNotificationRulesBooking
                    pnlNoShowNotificationRulesBookings.Visible = True
                    pnlUsers.Visible = False
                Case WizardMode.Users
                    pnlUsers.Visible = True
                    pnlUserTemplates.Visible = False
                Case WizardMode.UserTemplates
                    pnlUserTemplates.Visible = True
                    pnlWebTemplates.Visible = False
                Case WizardMode.WebProcessTemplates
                    pnlWebTemplates.Visible = True
                    pnlKioskProfiles.Visible = False
                Case WizardMode.KioskProfiles
                    pnlKioskProfiles.Visible = True
                    pnlDomains.Visible = False
                Case WizardMode.Domains
                    pnlAcademicUnits.Visible = False
                    pnlDomains.Visible = True
            End Select

            ' A step reached by going back is never the last one, so the Finish caption is always
            ' replaced. Otherwise the next click would process instead of advancing.
            btnNext.Text = "&Next >"
            EnableNext()
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Builds one parameter collection for tellera_ADM_RoomAdministration_Process: an XML ID list
    ''' per picker and per room selection, the remove flag, and optional overwrite flags. Any
    ''' exception goes to ErrorHandler before the success prompt, so the wizard stays on its current
    ''' step.
    ''' </summary>
    Private Sub ProcessRooms()
        Try
            ' The default button is the second one (No), so pressing Enter cancels. Any answer
            ' other than No carries on.
            If Not MessageBox.Show("You are about to process the selected " & Variables.TELLERASettings.RoomTitlePlural & " and possibly overwrite data. Is it OK to continue?", "Process", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                Dim dac As New DataAccessComponent
                Dim prm As SqlParameterCollection = dac.ParameterCollection()
                Dim lintView, lintValues As List(Of Integer)
                Dim lxml As String

                'Populate the XML string of IDs for selected Rooms.
                lintValues = New List(Of Integer)
                lintView = New List(Of Integer)
                ' Room IDs come from the grid rows the user highlighted, not from a picker, read
                ' through each row's "ID" cell.
                For Each dwrIDs As DataGridViewRow In Me.dgvRooms.SelectedRows
                    lintValues.Add(dwrIDs.Cells("ID").Value)
                Next
                ' The XML string is built from the list before the list is cleared for the next
                ' group. Because of this, one list can be reused for every parameter, but each
                ' group must clear it first or the previous group's IDs would be included.
                lxml = Common.Functions.GetIDsXML(lintValues, "Rooms")
                prm.Add("@RoomsList", SqlDbType.Xml).Value = lxml

                'Add the rooms remove flag.
                prm.Add("@Remove", SqlDbType.Bit).Value = rdoRemove.Checked

                'Populate the XML string of IDs for selected Views or None.
                lintValues.Clear()
                ' Every row that the picker's Items returns is added, with no filter; the other
                ' single-list pickers below follow the same pattern.
                For Each drwView As DataRowView In Me.pikViews.Items
                    lintValues.Add(drwView("ID"))
                Next
                lxml = Common.Functions.GetIDsXML(lintValues, "Views")
                prm.Add("@ViewList", SqlDbType.Xml).Value = lxml

                'Populate the XML string of IDs for selected Notification Rules or None.
                lintValues.Clear()
                For Each drwNotificationRule As DataRowView In Me.pikNotificationRules.Items
                    lintValues.Add(drwNotificationRule("ID"))
                Next
                lxml = Common.Functions.GetIDsXML(lintValues, "NotificationRules")
                prm.Add("@NotificationRuleList", SqlDbType.Xml).Value = lxml

                'Populate the XML string of IDs for selected Group Notification Rules or None.
                lintValues.Clear()
                For Each drwGroupNotificationRule As DataRowView In Me.pikGroupNotificationRules.Items
                    lintValues.Add(drwGroupNotificationRule("ID"))
                Next
                lxml = Common.Functions.GetIDsXML(lintValues, "GroupNotificationRules")
                prm.Add("@GroupNotificationRuleList", SqlDbType.Xml).Value = lxml

                'Populate the XML string of IDs for selected Users or None.
                lintValues.Clear()
                lintView.Clear()

                For Each drwUser As DataRowView In Me.pikUsers.Items
                    ' Rows whose "Selected" column equals 1 go to the view-and-book list and all
                    ' others to the view-only list. For example, users 5 (Selected=1) and 8
                    ' (Selected=0) produce a one-entry list in each parameter.
                    If drwUser("Selected") = 1 Then
                        lintValues.Add(drwUser("ID"))
                    Else
                        lintView.Add(drwUser("ID"))
                    End If
                Next

                'Add the users overwrite flag.
                If rdoUsersOverwrite.Checked Then
                    ' The overwrite parameter is only added when its option is checked. Otherwise
                    ' it is not sent at all, rather than sent as False.
                    prm.Add("@UsersOverwrite", SqlDbType.Bit).Value = True
                End If

                lxml = Common.Functions.GetIDsXML(lintValues, "Users")
                prm.Add("@UserViewAndBookList", SqlDbType.Xml).Value = lxml

                lxml = Common.Functions.GetIDsXML(lintView, "Users")
                prm.Add("@UserViewOnlyList", SqlDbType.Xml).Value = lxml

                'Populate the XML string of IDs for selected UserTemplates or None.
                lintValues.Clear()
                lintView.Clear()

                For Each drwUserTemplate As DataRowView In Me.pikUserTemplates.Items
                    If drwUserTemplate("Selected") = 1 Then
                        lintValues.Add(drwUserTemplate("ID"))
                    Else
                        lintView.Add(drwUserTemplate("ID"))
                    End If
                Next

                'Add the user templates overwrite flag.
                If rdoUserTemplatesOverwrite.Checked Then
                    prm.Add("@UserTemplatesOverwrite", SqlDbType.Bit).Value = True
                End If

                lxml = Common.Functions.GetIDsXML(lintValues, "UserTemplates")
                prm.Add("@UserTemplateViewAndBookList", SqlDbType.Xml).Value = lxml

                lxml = Common.Functions.GetIDsXML(lintView, "UserTemplates")
                prm.Add("@UserTemplateViewOnlyList", SqlDbType.Xml).Value = lxml


                'Populate the XML string of IDs for selected WebProcessTemplates or None.
                lintValues.Clear()
                lintView.Clear()

                For Each drwWebProcessTemplates As DataRowView In Me.pikWebTemplates.Items
                    ' Same split as for users, with Selected=1 going to the reserve list and any
                    ' other value to the request list. This matches the "Reserve" header that
                    ' SetItems gives this picker.
                    If drwWebProcessTemplates("Selected") = 1 Then
                        lintValues.Add(drwWebProcessTemplates("ID"))
                    Else
                        lintView.Add(drwWebProcessTemplates("ID"))
                    End If
                Next

                'Add the web process templates overwrite flag.
                If rdoWebTemplateOverwrite.Checked Then
                    prm.Add("@WebProcessTemplatesOverwrite", SqlDbType.Bit).Value = True
                End If

                lxml = Common.Functions.GetIDsXML(lintValues, "WebProcessTemplates")
                prm.Add("@WebProcessTemplateReserveList", SqlDbType.Xml).Value = lxml

                lxml = Common.Functions.GetIDsXML(lintView, "WebProcessTemplates")
                prm.Add("@WebProcessTemplateRequestList", SqlDbType.Xml).Value = lxml


                'Populate the XML string of IDs for selected KioskProfiles or None.
                lintValues.Clear()
                For Each drwKioskProfile As DataRowView In Me.pikKioskProfiles.Items
                    lintValues.Add(drwKioskProfile("ID"))
                Next
                lxml = Common.Functions.GetIDsXML(lintValues, "KioskProfiles")
                prm.Add("@KioskProfileList", SqlDbType.Xml).Value = lxml

                'Populate the XML string of IDs for selected No Show Notification Rule Bookings or None.
                lintValues.Clear()
                For Each drwNoShowNotificationRuleBooking As DataRowView In Me.pikNoShowNotificationRulesBookings.Items
                    lintValues.Add(drwNoShowNotificationRuleBooking("ID"))
                Next
                lxml = Common.Functions.GetIDsXML(lintValues, "NoShowNotificationRulesBookings")
                prm.Add("@NoShowNotificationRuleBookingsList", SqlDbType.Xml).Value = lxml

                'Populate the XML string of IDs for selected Domains or None.
                lintValues.Clear()
                For Each drwDomain As DataRowView In Me.pikDomains.Items
                    lintValues.Add(drwDomain("ID"))
                Next
                lxml = Common.Functions.GetIDsXML(lintValues, "Domains")
                prm.Add("@DomainList", SqlDbType.Xml).Value = lxml


                'Populate the XML string of IDs for selected Academic Units or None.
                lintValues.Clear()
                For Each drwAcademicUnit As DataRowView In Me.pikAcademicUnits.Items
                    lintValues.Add(drwAcademicUnit("ID"))
                Next
                lxml = Common.Functions.GetIDsXML(lintValues, "AcademicUnits")
                prm.Add("@AcademicUnitList", SqlDbType.Xml).Value = lxml

                'Execute the stored procedure.
                dac.Execute("tellera_ADM_RoomAdministration_Process", prm)

                ' After a successful run, Yes restarts the wizard at Rooms with every later panel
                ' hidden and Next restored. The pickers keep their data until SetItems reloads
                ' them on the next move to Views.
                If MessageBox.Show(Variables.TELLERASettings.RoomTitlePlural & " processed successfully. Do you wish to select more " & Variables.TELLERASettings.RoomTitlePlural & "?", "Process", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    btnNext.Text = "&Next >"
                    intMode = WizardMode.Rooms
                    btnPrevious.Visible = False
                    pnlRooms.Visible = True
                    pnlViews.Visible = False
                    pnlNotificationRules.Visible = False
                    pnlGroupNotificationRules.Visible = False
                    pnlUsers.Visible = False
                    pnlUserTemplates.Visible = False
                    pnlWebTemplates.Visible = False
                    pnlKioskProfiles.Visible = False
                    pnlNoShowNotificationRules.Visible = False
                    pnlNoShowNotificationRulesBookings.Visible = False
                    pnlDomains.Visible = False
                    pnlAcademicUnits.Visible = False
                    EnableNext()
                Else
                    ' Closing is the only other outcome of this prompt; answering No leaves
                    ' nothing for the wizard to do.
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads every picker from its own retrieval procedure for the rooms and mode chosen on the
    ''' first step. The radio captions are set first because SetPicker reads the Keep Existing state
    ''' that SetRadioText may have just changed.
    ''' </summary>
    Private Sub SetItems()
        'The Views list will contain 0 or more Views.
        Try
            ' One component and one parameter collection serve all the Retrieve calls below, so
            ' each procedure gets the same parameters.
            Dim dac As New DataAccessComponent(True)
            Dim prm As SqlParameterCollection = dac.ParameterCollection()

            ' The room list is only sent in remove mode; when adding, every retrieval procedure is
            ' called with no parameters.
            If rdoRemove.Checked Then
                Dim lintValues As New List(Of Integer)

                'Populate the XML string of IDs for selected Rooms.
                For Each dwrIDs As DataGridViewRow In Me.dgvRooms.SelectedRows
                    lintValues.Add(dwrIDs.Cells("ID").Value)
                Next

                prm.Add("@RoomsList", SqlDbType.Xml).Value = Common.Functions.GetIDsXML(lintValues, "Rooms")
            End If

            'This code sets the radio button text.
            SetRadioText(rdoUserTemplatesKeepExisting, rdoUserTemplatesAddTo, rdoUserTemplatesOverwrite)
            ' The two-argument calls are for groups that have no Overwrite option.
            SetRadioText(rdoGroupNotificationRulesKeepExisting, rdoGroupNotificationRulesAddTo)
            SetRadioText(rdoKioskProfilesKeepExisting, rdoKioskProfilesAddTo)
            SetRadioText(rdoNotificationRulesKeepExisting, rdoNotificationRulesAddTo)
            SetRadioText(rdoUsersKeepExisting, rdoUsersAddTo, rdoUsersOverwrite)
            SetRadioText(rdoWebTemplateKeepExisting, rdoWebTemplatesAddTo, rdoWebTemplateOverwrite)
            SetRadioText(rdoViewsKeepExisting, rdoViewsAddTo)
            SetRadioText(rdoNoShowNotificationRulesKeepExisting, rdoNoShowNotificationRulesAddTo)
            SetRadioText(rdoDomainsKeepExisting, rdoDomainsAddTo)
            SetRadioText(rdoAcademicUnitsKeepExisting, rdoAcademicUnitsAddTo)

            'This code sets the available and selected pickers
            If Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Calendar) Then
                ' With the Calendar license, user templates use the "View And Book" header, and
                ' that header makes SetPicker turn pre-selected items back on.
                SetPicker(Me.pikUserTemplates, Me.rdoUserTemplatesKeepExisting, dac.Retrieve("tellera_ADM_RoomAdministration_UserTemplates", "Description", prm), "View And Book")
            Else
                'If they do not have the calendar license then uncheck the preselected option
                Me.pikUserTemplates.PreSelectedItemsSelectable = False
                ' Without Calendar, the default "Selected" header is used, and SetPicker leaves
                ' PreSelectedItemsSelectable alone for it. That keeps the False set just above.
                SetPicker(Me.pikUserTemplates, Me.rdoUserTemplatesKeepExisting, dac.Retrieve("tellera_ADM_RoomAdministration_UserTemplates", "Description", prm))
            End If
            SetPicker(Me.pikGroupNotificationRules, Me.rdoGroupNotificationRulesKeepExisting, dac.Retrieve("tellera_ADM_RoomAdministration_GroupNotificationRules", "Description", prm))
            SetPicker(Me.pikKioskProfiles, Me.rdoKioskProfilesKeepExisting, dac.Retrieve("tellera_ADM_RoomAdministration_KioskProfiles", "Description", prm))
            SetPicker(Me.pikNotificationRules, Me.rdoNotificationRulesKeepExisting, dac.Retrieve("tellera_ADM_RoomAdministration_NotificationRules", "Description", prm))
            If Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Calendar) Then
                SetPicker(Me.pikUsers, Me.rdoUsersKeepExisting, dac.Retrieve("tellera_ADM_RoomAdministration_Users", "Description", prm), "View And Book")
            Else
                'If they do not have the calendar license then uncheck the preselected option
                Me.pikUsers.PreSelectedItemsSelectable = False
                SetPicker(Me.pikUsers, Me.rdoUsersKeepExisting, dac.Retrieve("tellera_ADM_RoomAdministration_Users", "Description", prm))
            End If
            ' Web process templates always get the "Reserve" header, matching the reserve/request
            ' split that ProcessRooms makes on the "Selected" column.
            SetPicker(Me.pikWebTemplates, Me.rdoWebTemplateKeepExisting, dac.Retrieve("tellera_ADM_RoomAdministration_WebProcessTemplates", "Description", prm), "Reserve")
            SetPicker(Me.pikViews, Me.rdoViewsKeepExisting, dac.Retrieve("tellera_ADM_RoomAdministration_Views", "Description", prm))
            SetPicker(Me.pikNoShowNotificationRules, Me.rdoNoShowNotificationRulesKeepExisting, dac.Retrieve("tellera_ADM_RoomAdministration_NoShowNotificationRules", "Description", prm))
            ' This is the only Retrieve here that uses the overload without a second string
            ' argument.
            SetPicker(Me.pikNoShowNotificationRulesBookings, Me.rdoNoShowNotificationRulesBookingsKeepExisting, dac.Retrieve("tellera_ADM_RoomAdministration_NoShowNotificationRulesBookings", prm))
            SetPicker(Me.pikDomains, Me.rdoDomainsKeepExisting, dac.Retrieve("tellera_ADM_RoomAdministration_Domains", "Description", prm))
            ' Academic units pass "Domain, Code" where every other call passes "Description".
            SetPicker(Me.pikAcademicUnits, Me.rdoAcademicUnitsKeepExisting, dac.Retrieve("tellera_ADM_RoomAdministration_AcademicUnits", "Domain, Code", prm))


            ' PersistConnection is set through the type, so it is shared rather than a setting of
            ' dac. It is cleared only after the last Retrieve.
            DataAccessComponent.PersistConnection = False
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Two-option form for groups with only Keep Existing and Add To; it passes Nothing so the
    ''' three-argument version skips the Overwrite button.
    ''' </summary>
    Private Sub SetRadioText(ByVal rdoKeepExisting As Common.Controls.RadioButton, ByVal rdoAddTo As Common.Controls.RadioButton)
        SetRadioText(rdoKeepExisting, rdoAddTo, Nothing)
    End Sub

    ''' <summary>
    ''' Adjusts one option group to the wizard's mode. In remove mode the Keep Existing button is
    ''' checked and relabelled "Remove", and the other options are hidden, so only one choice
    ''' remains.
    ''' </summary>
    Private Sub SetRadioText(ByVal rdoKeepExisting As Common.Controls.RadioButton, ByVal rdoAddTo As Common.Controls.RadioButton, rdoOverwrite As Common.Controls.RadioButton)
        Try
            If rdoRemove.Checked Then
                rdoKeepExisting.Checked = True
                rdoKeepExisting.Text = "Remove"
                rdoAddTo.Visible = False
                If rdoOverwrite IsNot Nothing Then
                    rdoOverwrite.Visible = False
                End If
            Else
                ' In add mode the label and buttons are restored, but the checked button is left
                ' alone. A Keep Existing check forced by an earlier remove pass therefore stays
                ' until the user changes it.
                rdoKeepExisting.Text = "Keep Existing"
                rdoAddTo.Visible = True
                If rdoOverwrite IsNot Nothing Then
                    rdoOverwrite.Visible = True
                End If
            End If
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Uses the default "Selected" header, which never changes PreSelectedItemsSelectable outside
    ''' remove mode.
    ''' </summary>
    Private Sub SetPicker(ByVal pik As Common.Controls.Picker, ByVal rdoKeepExisting As Common.Controls.RadioButton, ByVal dvw As DataView)
        SetPicker(pik, rdoKeepExisting, dvw, "Selected")
    End Sub

    ''' <summary>
    ''' Sets the header and pre-selection rule for the mode, loads the data, then applies the Keep
    ''' Existing state. Remove mode always uses "To Be Removed" and blocks pre-selected items,
    ''' whatever header was passed.
    ''' </summary>
    Private Sub SetPicker(ByVal pik As Common.Controls.Picker, ByVal rdoKeepExisting As Common.Controls.RadioButton, ByVal dvw As DataView, strSelectedHeaderText As String)
        Try
            'Set the pickers correct display values
            If rdoRemove.Checked Then
                pik.SelectedHeaderText = "To Be Removed"
                pik.PreSelectedItemsSelectable = False
            Else
                pik.SelectedHeaderText = strSelectedHeaderText
                ' Only a header other than "Selected" turns pre-selected items back on. For
                ' pickers using the default, the last value set, for example False from a remove
                ' pass, stays in effect.
                If Not strSelectedHeaderText = "Selected" Then pik.PreSelectedItemsSelectable = True
            End If
            pik.Items = dvw
            ' The Keep Existing state must be applied after Items is assigned, because the
            ' overload below does nothing while Items is Nothing.
            SetPicker(pik, rdoKeepExisting)
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Puts a picker's contents and enabled state in line with its Keep Existing button.
    ''' </summary>
    Private Sub SetPicker(ByVal pik As Common.Controls.Picker, ByVal rdoKeepExisting As Common.Controls.RadioButton)
        Try
            If pik.Items IsNot Nothing Then
                ' Keep Existing in add mode empties the selected side and locks the picker, so
                ' nothing for that group is sent. In remove mode the Keep Existing button is the
                ' relabelled "Remove" option, so the picker stays enabled for choosing what to
                ' remove.
                If rdoKeepExisting.Checked AndAlso Not rdoRemove.Checked Then
                    pik.MoveItems(Common.Constants.ListAction.RemoveFromSelected)
                    ' Pre-selected items are moved separately, and only when some exist.
                    If pik.PreselectedItemsExist Then pik.MovePreSelectedItems(Common.Constants.ListAction.RemoveFromSelected)
                    pik.Enabled = False
                Else
                    pik.Enabled = True
                End If
            End If
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
