' Loads a User record into the user editor and shapes the form around it: which tree nodes, panels
' and controls are shown depends on the record's event and academic types, the editing user's
' rights, and the installed license keys. FillForm runs first. It copies every field into the
' controls, trims or flattens the navigator tree, then calls SetUserType and SetAcademicUserType
' to settle the event-property nodes. SelectNode shows one panel for the chosen tree node. For the
' list-based nodes it calls SetListBoxes, which points the shared picker at one of the form's
' DataViews using filters on the Selected column.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Data
Imports TELLERA.Common.Globals
Imports TELLERA.Reservations

Partial Public Class frmUserNavigatorEdit
    Inherits EditForm

#Region "Private Variables"

    ''' <summary>
    ''' Set the first time FormActivated runs with a User loaded, so the base activation happens
    ''' only once per form instance.
    ''' </summary>
    Private blnFormActivated As Boolean

#End Region

#Region " Methods "

    ''' <summary>
    ''' The order matters here: the tree nodes are captured first, then the tree is restructured,
    ''' then the fields are filled, and last the type-dependent node logic and layout run. Any
    ''' exception goes to ErrorHandler, and the Finally block always restores the cursor.
    ''' </summary>
    Protected Overrides Sub FillForm()
        Try
            Cursor.Current = Cursors.WaitCursor

            MyBase.FillForm()

            'get tree nodes
            treUser = treNavigator.Nodes.Item(0)
            ' Nodes are picked by fixed index from the designer tree, so all of them must be
            ' captured before any Remove call shifts the indexes. The root holds Event Properties
            ' at 0 and Academic Properties at 1. Event Properties holds six leaves in the order
            ' shown below.
            treEventProperties = treNavigator.Nodes.Item(0).Nodes.Item(0)
            treAcademicProperties = treNavigator.Nodes.Item(0).Nodes.Item(1)

            treEventCategories = treEventProperties.Nodes.Item(0)
            treEventProcesses = treEventProperties.Nodes.Item(1)
            treEventBuildingProcesses = treEventProperties.Nodes.Item(2)
            treEventRooms = treEventProperties.Nodes.Item(3)
            treEventStatuses = treEventProperties.Nodes.Item(4)
            treEventQueries = treEventProperties.Nodes.Item(5)

            treAcademicProcesses = treAcademicProperties.Nodes.Item(0)

            ' Without the RoomPreference key, the building-configuration and query nodes are
            ' dropped. Every later add or insert of these two nodes checks the same key.
            If Not Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.RoomPreference) Then
                treUser.Nodes.Remove(treEventBuildingProcesses)
                treUser.Nodes.Remove(treEventQueries)
            End If

            '********************form is used to edit user templates***************************
            If DirectCast(TELLERAObject, User).Type = UserType.Template Then
                ' For an event template, the Name field holds a description, the personal-details
                ' panel is hidden, and the audit panel moves up into its place.
                lblName.Text = "Description:"

                pnlUser.Visible = False

                pnlAudit.Top = pnlUser.Top
                pnlAudit.Anchor = CType((AnchorStyles.Top Or AnchorStyles.Left) Or AnchorStyles.Right, AnchorStyles)
                Text = "User Template"
                treUser.Text = "User Template"
                ' A template tree is flat: both group nodes are removed and the event leaves hang
                ' directly under the root, in the same order as the designer tree.
                treUser.Nodes.Remove(treEventProperties)
                treUser.Nodes.Remove(treAcademicProperties)
                treUser.Nodes.Add(treEventCategories)
                treUser.Nodes.Add(treEventProcesses)
                If Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.RoomPreference) Then
                    treUser.Nodes.Add(treEventBuildingProcesses)
                End If
                treUser.Nodes.Add(treEventRooms)
                treUser.Nodes.Add(treEventStatuses)
                If Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.RoomPreference) Then
                    treUser.Nodes.Add(treEventQueries)
                End If

                '********************form is used to edit academic user templates**************
            ElseIf DirectCast(TELLERAObject, User).AcademicType = AcademicType.Template Then
                ' An academic template gets the same relabelling and panel shift, and its tree
                ' holds only the academic processes leaf under the root.
                lblName.Text = "Description:"

                pnlUser.Visible = False

                pnlAudit.Top = pnlUser.Top
                pnlAudit.Anchor = CType((AnchorStyles.Top Or AnchorStyles.Left) Or AnchorStyles.Right, AnchorStyles)
                Text = "Academic User Template"
                treUser.Text = "Academic User Template"
                treUser.Nodes.Remove(treEventProperties)
                treUser.Nodes.Remove(treAcademicProperties)
                treUser.Nodes.Add(treAcademicProcesses)
            End If

            ' A non-administrator editor loses the Event Properties branch and the administrator
            ' checkbox. For templates the branch was already removed above, so the checkbox stays
            ' visible at this point and is handled in the next block.
            If Variables.TELLERAUser.Type <> UserType.Administrator Then
                If treUser.Nodes.Contains(treEventProperties) Then
                    treUser.Nodes.Remove(treEventProperties)
                    chkAdministrator.Visible = False
                End If
            End If

            ' Templates are never offered the administrator flag, whoever is editing.
            If chkAdministrator.Visible Then
                '*************************************************************************
                'this condition should not be necessary now, but we cannot support multiple types of
                'TELLERA administrators right now.
                'enforce this use of templates in this environment
                If DirectCast(TELLERAObject, User).Type = UserType.Template Or DirectCast(TELLERAObject, User).AcademicType = AcademicType.Template Then
                    chkAdministrator.Visible = False
                End If
                '*************************************************************************
            End If

            timDefaultStartTime.TimeFormat = Variables.TELLERAUser.FormatTime
            timDefaultEndTime.TimeFormat = Variables.TELLERAUser.FormatTime

            ' Seeded from the record. SetUserType recomputes it from the checkbox and template
            ' state.
            intUserType = DirectCast(TELLERAObject, User).Type

            chkAdministrator.Checked = (DirectCast(TELLERAObject, User).Type = UserType.Administrator)

            cboAcademicType.SelectedValue = DirectCast(TELLERAObject, User).AcademicType
            cboAcademicTemplate.SelectedValue = DirectCast(TELLERAObject, User).AcademicTemplateID

            cboDomain.SelectedValue = DirectCast(TELLERAObject, User).DomainID

            ' Only system academic users get the list built with the flag pair False, True. All
            ' other users pass whether the domain combo's current value is 0.
            If DirectCast(TELLERAObject, User).AcademicType = AcademicType.System Then
                'all campus units for the domain
                cboAcademicUnit.DataSource = List.CampusUnits(DirectCast(TELLERAObject, User).DomainID, False, True)
            Else
                'all campus units for the selected domain
                cboAcademicUnit.DataSource = List.CampusUnits(DirectCast(TELLERAObject, User).DomainID, cboDomain.CheckValueSelected() = 0, False)
            End If
            ' Set after the DataSource is assigned, so the value is looked up in the freshly bound
            ' list.
            cboAcademicUnit.SelectedValue = DirectCast(TELLERAObject, User).AcademicUnitID

            If Variables.TELLERAUser.Type <> UserType.Administrator Then
                ' A new record (ID 0) created by a non-administrator starts in the editor's own
                ' domain; changing it needs CampusAllowDomainSelection.
                If DirectCast(TELLERAObject, User).ID = 0 Then
                    cboDomain.SelectedValue = Variables.TELLERAUser.DomainID
                End If
                ' For non-administrators, the domain label and combo are enabled only with
                ' CampusAllowDomainSelection access. Administrators keep the designer state.
                lblAcademicDomain.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.[CampusAllowDomainSelection])
                cboDomain.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.[CampusAllowDomainSelection])
            End If

            ' Without the CLAM key, the whole academic branch is dropped from the tree.
            If Not Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.CLAM) Then
                treNavigator.Nodes.Remove(treAcademicProperties)
            End If

            ' Only ordinary users may pick an event template. The combo is enabled here, and
            ' SetUserType may disable it again.
            If DirectCast(TELLERAObject, User).Type = UserType.User Then
                cboTemplate.SelectedValue = DirectCast(TELLERAObject, User).TemplateID
                cboTemplate.Enabled = True
                lblTemplate.Enabled = True
            End If
            ' Both academic User and System types may pick an academic template. Academic
            ' templates themselves leave the combo as designed.
            If DirectCast(TELLERAObject, User).AcademicType = AcademicType.User Or DirectCast(TELLERAObject, User).AcademicType = AcademicType.System Then
                cboAcademicTemplate.SelectedValue = DirectCast(TELLERAObject, User).AcademicTemplateID
                cboAcademicTemplate.Enabled = True
                lblAcademicTemplate.Enabled = True
            End If

            txtName.Text = DirectCast(TELLERAObject, User).UserName
            txtUserID.Text = DirectCast(TELLERAObject, User).UserNameInternal
            txtInitials.Text = DirectCast(TELLERAObject, User).ReportFooterInitials
            txtPassword.Text = DirectCast(TELLERAObject, User).Password
            txtNetworkID.Text = DirectCast(TELLERAObject, User).NetworkID
            txtExternalReference.Text = DirectCast(TELLERAObject, User).ExternalReference

            txtPhone.Text = DirectCast(TELLERAObject, User).Phone
            txtFax.Text = DirectCast(TELLERAObject, User).Fax
            txtEmailAddress.Text = DirectCast(TELLERAObject, User).EmailAddress
            cboDepartment.SelectedValue = DirectCast(TELLERAObject, User).DepartmentID
            txtTitle.Text = DirectCast(TELLERAObject, User).Title

            chkEventCoordinator.Checked = DirectCast(TELLERAObject, User).EventCoordinator
            chkSalesperson.Checked = DirectCast(TELLERAObject, User).Salesperson
            txtNotes.Text = DirectCast(TELLERAObject, User).Notes

            ' The view type is set before the value, so the building ID is resolved against the
            ' list for that view. The label is updated afterwards to match.
            cboDefaultBuilding.BuildingViewType = DirectCast(TELLERAObject, User).DefaultBuildingType
            cboDefaultBuilding.SelectedValue = DirectCast(TELLERAObject, User).DefaultBuildingID
            SetDefaultBuildingLabel()

            cboTimeZone.SelectedValue = DirectCast(TELLERAObject, User).TimeZoneID
            ' A stored time zone ID that is not in the list leaves SelectedIndex at -1. The combo
            ' is then put into an explicit empty state.
            If cboTimeZone.SelectedIndex = -1 Then
                cboTimeZone.InitialValueIsNothing = True
                cboTimeZone.SelectNothing()
            End If
            ' Editability rules: with more than one time zone allowed, the combo is always
            ' editable. With a limit of 1 and no zone stored (ID 0), it is editable only while no
            ' building with ID > 0 exists. For example, with three buildings the count is 3 and
            ' the combo is locked. A user who already has a zone under a limit of 1 is always
            ' locked.
            If Variables.TELLERASettings.TimeZoneLimit > 1 Then
                cboTimeZone.Enabled = True
            ElseIf DirectCast(TELLERAObject, User).TimeZoneID = 0 Then
                Dim dac As New DataAccessComponent
                Dim dtrCheck As DataTableReader
                dtrCheck = dac.ExecuteReader("SELECT COUNT(ID) AS BuildingCount FROM dbo.tblBuilding WHERE ID > 0")
                If dtrCheck.Read Then
                    ' If Read returns no row, Enabled keeps its previous value. The reader is
                    ' closed and the component disposed in either case.
                    cboTimeZone.Enabled = dtrCheck("BuildingCount") = 0
                End If
                dtrCheck.Close()
                dtrCheck = Nothing
                dac.Dispose()
            Else
                cboTimeZone.Enabled = False
            End If

            chkDisplayAuditTimesDefaultTimeZone.Checked = DirectCast(TELLERAObject, User).UseDefaultTimeZoneForAuditTimes
            ' The audit-time option matters only when several time zones are in use, so it is
            ' hidden otherwise.
            chkDisplayAuditTimesDefaultTimeZone.Visible = (Variables.TELLERASettings.TimeZoneLimit > 1)

            cboDefaultStatus.SelectedValue = DirectCast(TELLERAObject, User).DefaultStatusID
            cboDefaultEventType.SelectedValue = DirectCast(TELLERAObject, User).DefaultEventTypeID
            cboDefaultReservationSourceID.SelectedValue = DirectCast(TELLERAObject, User).DefaultReservationSourceID
            txtDefaultEventName.Text = DirectCast(TELLERAObject, User).DefaultEventName
            timDefaultStartTime.TimeSelected = DirectCast(TELLERAObject, User).DefaultStartTime
            timDefaultEndTime.TimeSelected = DirectCast(TELLERAObject, User).DefaultEndTime

            '****takes care of the rooms property for TELLERA
            rpRooms.ParentID = DirectCast(TELLERAObject, User).ID

            ' A record with no category view gets a fresh category list for parent type User with
            ' parent 0.
            If DirectCast(TELLERAObject, User).Categories Is Nothing Then
                dvwCategories = List.Categories(CategoryParentType.User, 0)
            Else
                dvwCategories = DirectCast(TELLERAObject, User).Categories
            End If
            ' These fields hold the record's own DataView objects. SetListBoxes tells them apart
            ' by reference, so they must stay these same instances.
            dvwStatuses = DirectCast(TELLERAObject, User).Statuses
            dvwProcesses = DirectCast(TELLERAObject, User).SecurityProcesses
            dvwQueries = DirectCast(TELLERAObject, User).Queries
            dvwBuildings = DirectCast(TELLERAObject, User).Buildings

            lblDateAddedValue.Text = DateAdded
            lblDateChangedValue.Text = DateChanged
            lblAddedByValue.Text = DirectCast(TELLERAObject, User).AddedBy
            lblChangedByValue.Text = DirectCast(TELLERAObject, User).ChangedBy

            'add Notes to spell check
            AddSpellCheckControls(txtNotes)

            DataAccessComponent.PersistConnection = False

            ' Node captions follow the configured building and room titles, so they are set after
            ' any tree restructuring.
            treEventBuildingProcesses.Text = "Configure " & Variables.TELLERASettings.BuildingTitlePlural
            treEventRooms.Text = Variables.TELLERASettings.RoomTitleSingular & " Access"

            treNavigator.SelectedNode = treUser
            treNavigator.ExpandAll()

            ' An academic template skips SetUserType, and an event template skips
            ' SetAcademicUserType. A plain user runs both before AlignControls lays out the
            ' result.
            If DirectCast(TELLERAObject, User).AcademicType <> AcademicType.Template Then
                SetUserType()
            End If

            If DirectCast(TELLERAObject, User).Type <> UserType.Template Then
                SetAcademicUserType()
            End If

            AlignControls()

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Returns early while no User is loaded. The base activation runs at most once, guarded by
    ''' blnFormActivated.
    ''' </summary>
    Protected Overrides Sub FormActivated()
        Try
            If DirectCast(TELLERAObject, User) Is Nothing Then Return
            If Not blnFormActivated Then
                blnFormActivated = True
                MyBase.FormActivated()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the node in treSelectedNode first, because SetListBoxes reads it to split academic
    ''' from event processes. Every branch sets all five panels, so exactly one is visible
    ''' afterwards. A node that matches no branch leaves the panels unchanged.
    ''' </summary>
    Private Sub SelectNode(ByVal treNode As TreeNode)
        Try
            treSelectedNode = treNode
            If treNode Is treUser Then
                pnlDescription.Visible = True
                pnlEventProperties.Visible = False
                pnlAcademicProperties.Visible = False
                pnlPicker.Visible = False
                pnlRoomPicker.Visible = False
                ' Focus goes to the name box when the root node is chosen.
                ActiveControl = txtName

            ElseIf treNode Is treEventProperties Then
                pnlDescription.Visible = False
                pnlEventProperties.Visible = True
                pnlAcademicProperties.Visible = False
                pnlPicker.Visible = False
                pnlRoomPicker.Visible = False

            ElseIf treNode Is treAcademicProperties Then
                pnlDescription.Visible = False
                pnlEventProperties.Visible = False
                pnlAcademicProperties.Visible = True
                pnlPicker.Visible = False
                pnlRoomPicker.Visible = False

            ElseIf treNode Is treEventCategories Then

                ' The wording depends on whether the record is an event template or a user. The
                ' same pattern repeats for each picker node below.
                If DirectCast(TELLERAObject, User).Type = UserType.Template Then
                    lblPickerDescription.Text = "Users assigned to this Template will have access to the selected Categories below."
                Else
                    lblPickerDescription.Text = "User will have access to the selected Categories below."
                End If
                lblPicker.Text = treNode.Text
                pnlDescription.Visible = False
                pnlEventProperties.Visible = False
                pnlAcademicProperties.Visible = False
                pnlPicker.Visible = True
                pnlRoomPicker.Visible = False
                ' The picker controls are shared by all list nodes, so the caption, description
                ' and data view are all replaced on every visit.
                SetListBoxes(dvwCategories)

            ElseIf treNode Is treEventProcesses Then

                If DirectCast(TELLERAObject, User).Type = UserType.Template Then
                    lblPickerDescription.Text = "Users assigned to this Template will have access to the selected Processes below."
                Else
                    lblPickerDescription.Text = "User will have access to the selected Processes below."
                End If
                lblPicker.Text = treNode.Text
                pnlDescription.Visible = False
                pnlEventProperties.Visible = False
                pnlAcademicProperties.Visible = False
                pnlPicker.Visible = True
                pnlRoomPicker.Visible = False
                SetListBoxes(dvwProcesses)

            ElseIf treNode Is treEventBuildingProcesses Then

                If DirectCast(TELLERAObject, User).Type = UserType.Template Then
                    ' In label text "&&" displays as a single ampersand, because a lone "&" would
                    ' be read as a mnemonic marker.
                    lblPickerDescription.Text =
                        "Users assigned to this Template will have configuration access to the selected " &
                        Variables.TELLERASettings.BuildingTitlePlural & " below. 'Define && Edit Buildings' and " &
                        "'Define && Edit Rooms' security processes are required."
                Else
                    lblPickerDescription.Text =
                        "User will have configuration access to the selected " &
                        Variables.TELLERASettings.BuildingTitlePlural & " below. 'Define && Edit Buildings' and " &
                        "'Define && Edit Rooms' security processes are required."
                End If
                lblPicker.Text = treNode.Text
                pnlDescription.Visible = False
                pnlEventProperties.Visible = False
                pnlAcademicProperties.Visible = False
                pnlPicker.Visible = True
                pnlRoomPicker.Visible = False
                SetListBoxes(dvwBuildings)

            ElseIf treNode Is treEventRooms Then
                ' The room picker is configured and loaded only on the first visit, tracked by
                ' blnRoomsFilled. Later visits only refresh the description and panels.
                If Not blnRoomsFilled Then
                    blnRoomsFilled = True
                    Cursor.Current = Cursors.WaitCursor

                    ' Without RoomPreference, the picker shows one "Selected" state. With it,
                    ' rooms can be marked either bookable or view-only.
                    If Not Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.RoomPreference) Then
                        rpRooms.DisplaySecondary = False
                        rpRooms.SelectedText = "Selected"
                    Else
                        rpRooms.SelectedText = "View And Book"
                        rpRooms.SelectedText2 = "View Only"
                    End If

                    ' Rooms are handed over before LoadRooms is called, and ParentID was already
                    ' set in FillForm.
                    rpRooms.Rooms = DirectCast(TELLERAObject, User).Rooms
                    rpRooms.LoadRooms()

                    Cursor.Current = Cursors.Default
                End If
                ' The description is rebuilt on every visit so it follows the configured room
                ' title.
                If DirectCast(TELLERAObject, User).Type = UserType.Template Then
                    lblRoomPickerDescription.Text = "Users assigned to this Template will have access to the selected " &
                        Variables.TELLERASettings.RoomTitlePlural & " below."
                Else
                    lblRoomPickerDescription.Text = "User will have access to the selected " &
                        Variables.TELLERASettings.RoomTitlePlural & " below."
                End If

                pnlDescription.Visible = False
                pnlEventProperties.Visible = False
                pnlAcademicProperties.Visible = False
                pnlPicker.Visible = False
                pnlRoomPicker.Visible = True

            ElseIf treNode Is treEventStatuses Then

                If DirectCast(TELLERAObject, User).Type = UserType.Template Then
                    lblPickerDescription.Text = "Users assigned to this Template will have access to the selected Statuses below."
                Else
                    lblPickerDescription.Text = "User will have access to the selected Statuses below."
                End If
                lblPicker.Text = treNode.Text
                pnlDescription.Visible = False
                pnlEventProperties.Visible = False
                pnlAcademicProperties.Visible = False
                pnlPicker.Visible = True
                pnlRoomPicker.Visible = False
                SetListBoxes(dvwStatuses)

            ElseIf treNode Is treEventQueries Then
                If DirectCast(TELLERAObject, User).Type = UserType.Template Then
                    lblPickerDescription.Text = "Users assigned to this Template will have access to the selected Queries below."
                Else
                    lblPickerDescription.Text = "User will have access to the selected Queries below."
                End If
                lblPicker.Text = treNode.Text
                pnlDescription.Visible = False
                pnlEventProperties.Visible = False
                pnlAcademicProperties.Visible = False
                pnlPicker.Visible = True
                pnlRoomPicker.Visible = False
                SetListBoxes(dvwQueries)

            ElseIf treNode Is treAcademicProcesses Then

                ' This branch keys the wording off the academic type, not the event type.
                If DirectCast(TELLERAObject, User).AcademicType = AcademicType.Template Then
                    lblPickerDescription.Text = "Users assigned to this Template will have access to the selected Processes below."
                Else
                    lblPickerDescription.Text = "User will have access to the selected Processes below."
                End If
                lblPicker.Text = treNode.Text
                pnlDescription.Visible = False
                pnlEventProperties.Visible = False
                pnlAcademicProperties.Visible = False
                pnlPicker.Visible = True
                pnlRoomPicker.Visible = False
                ' Academic processes reuse dvwProcesses, the same view as event processes.
                ' SetListBoxes narrows it with the Campus column according to treSelectedNode.
                SetListBoxes(dvwProcesses)
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each row's Selected column decides where it appears: 0 means available, 1 means selected,
    ''' and 2 means preselected. The picker is bound to dvw only after all filters are set, then
    ''' filled.
    ''' </summary>
    Private Sub SetListBoxes(dvw As DataView)
        Try
            Dim strSelectedFilter As String
            Dim strAvailableFilter As String
            Dim strPreselectedFilter As String

            strAvailableFilter = "Selected = 0"
            strSelectedFilter = "Selected = 1"
            strPreselectedFilter = "Selected = 2"

            ' Single-column display is the default, and only processes switch to two columns.
            pikPicker.AvailableColumnsVisible = TELLERA.Common.Constants.NumColumns.Single
            pikPicker.SelectedColumnsVisible = TELLERA.Common.Constants.NumColumns.Single

            Dim strExtension As String = String.Empty

            ' Categories, statuses and queries hide inactive rows from the available side only, so
            ' an inactive item the user already holds still shows as selected. Buildings get no
            ' Active filter.
            If dvw Is dvwCategories Then
                pikPicker.FilterAvailable = strAvailableFilter & " AND Active <> 0"
            ElseIf dvw Is dvwProcesses Then
                pikPicker.AvailableColumnsVisible = TELLERA.Common.Constants.NumColumns.Double
                pikPicker.SelectedColumnsVisible = TELLERA.Common.Constants.NumColumns.Double

                ' For example, academic processes use the available filter "Campus <> 0 AND
                ' Selected = 0", while event processes use "Campus = 0 AND Selected = 0".
                If treSelectedNode Is treAcademicProcesses Then
                    pikPicker.FilterAvailable = "Campus <> 0 AND " & strAvailableFilter
                Else
                    pikPicker.FilterAvailable = "Campus = 0 AND " & strAvailableFilter
                End If
            ElseIf dvw Is dvwBuildings Then
                pikPicker.FilterAvailable = strAvailableFilter
            ElseIf dvw Is dvwStatuses Then
                pikPicker.FilterAvailable = strAvailableFilter & " AND Active <> 0"
            ElseIf dvw Is dvwQueries Then
                pikPicker.FilterAvailable = strAvailableFilter & " AND Active <> 0"
            End If

            ' Add-all uses the available filter, so it can move only the rows the available list
            ' shows.
            pikPicker.FilterAddAll = pikPicker.FilterAvailable 'they're the same

            If dvw Is dvwCategories Then
                pikPicker.FilterSelected = strSelectedFilter
            ElseIf dvw Is dvwProcesses Then
                ' The selected side gets the same Campus split, so each process node lists only
                ' its own kind of process.
                If treSelectedNode Is treAcademicProcesses Then
                    pikPicker.FilterSelected = "Campus <> 0 AND " & strSelectedFilter
                Else
                    pikPicker.FilterSelected = "Campus = 0 AND " & strSelectedFilter
                End If
            ElseIf dvw Is dvwBuildings Then
                pikPicker.FilterSelected = strSelectedFilter
            ElseIf dvw Is dvwStatuses Then
                pikPicker.FilterSelected = strSelectedFilter
            ElseIf dvw Is dvwQueries Then
                pikPicker.FilterSelected = strSelectedFilter
            End If

            ' The preselected filter is the same for every view.
            pikPicker.FilterPreselected = strPreselectedFilter

            pikPicker.Items = dvw
            pikPicker.FillItems()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes intUserType and adds or removes the six event leaves and the academic branch to
    ''' match. A check on whether treEventCategories is present stands for the whole set of leaves,
    ''' since they are always added or removed together.
    ''' </summary>
    Private Sub SetUserType()
        Try
            ' An empty template selection is turned into 0, so the SelectedValue = 0 test in the
            ' User case below holds.
            If cboTemplate.CheckValueSelected() = TELLERA.Common.Constants.EMSIDNothing Then
                cboTemplate.SelectedValue = 0
            End If

            ' The checkbox overrides the record: a ticked box means Administrator. Otherwise the
            ' record's Template type is kept, and anything else becomes User.
            If chkAdministrator.Checked Then
                intUserType = UserType.Administrator
            Else
                If DirectCast(TELLERAObject, User).Type = UserType.Template Then
                    intUserType = UserType.Template
                Else
                    intUserType = UserType.User
                End If
            End If

            Select Case intUserType
                Case UserType.Administrator
                    ' Administrators cannot use a template. The template is cleared and locked,
                    ' and all per-item event leaves and the academic branch are removed.
                    lblTemplate.Enabled = False
                    cboTemplate.SelectedValue = 0
                    cboTemplate.Enabled = False
                    pnlNonTemplateEventProperties.Enabled = True
                    'remove all non-template event nodes if user type is Administrator
                    If treEventProperties.Nodes.Contains(treEventCategories) Then
                        treEventProperties.Nodes.Remove(treEventCategories)
                        treEventProperties.Nodes.Remove(treEventProcesses)
                        treEventProperties.Nodes.Remove(treEventBuildingProcesses)
                        treEventProperties.Nodes.Remove(treEventRooms)
                        treEventProperties.Nodes.Remove(treEventStatuses)
                        treEventProperties.Nodes.Remove(treEventQueries)
                    End If
                    'remove Academic node if user type is Administrator
                    If treUser.Nodes.Contains(treAcademicProperties) Then treUser.Nodes.Remove(treAcademicProperties)

                Case UserType.Template

                    ' A template cannot itself reference a template. Its non-template event
                    ' properties are disabled, but all its event leaves are restored.
                    lblTemplate.Enabled = False
                    cboTemplate.SelectedValue = 0
                    cboTemplate.Enabled = False
                    pnlNonTemplateEventProperties.Enabled = False

                    'add all non-template event nodes if user type is Template
                    If Not treEventProperties.Nodes.Contains(treEventCategories) Then
                        If Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.RoomPreference) Then
                            ' Each Insert goes to index 0, so the leaves are inserted in reverse
                            ' order. The final order is Categories, Processes, Building config,
                            ' Rooms, Statuses, Queries, with the two licensed nodes skipped
                            ' without RoomPreference.
                            treEventProperties.Nodes.Insert(0, treEventQueries)
                        End If
                        treEventProperties.Nodes.Insert(0, treEventStatuses)
                        treEventProperties.Nodes.Insert(0, treEventRooms)
                        If Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.RoomPreference) Then
                            treEventProperties.Nodes.Insert(0, treEventBuildingProcesses)
                        End If
                        treEventProperties.Nodes.Insert(0, treEventProcesses)
                        treEventProperties.Nodes.Insert(0, treEventCategories)
                    End If

                Case UserType.User
                    ' A plain user may choose a template. Choosing one hides the per-item event
                    ' leaves, and choosing none restores them.
                    lblTemplate.Enabled = True
                    cboTemplate.Enabled = True
                    pnlNonTemplateEventProperties.Enabled = True

                    If cboTemplate.SelectedValue = 0 Then
                        'add all non-template event nodes if no template has been selected
                        If Not treEventProperties.Nodes.Contains(treEventCategories) Then
                            If Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.RoomPreference) Then
                                treEventProperties.Nodes.Insert(0, treEventQueries)
                            End If
                            treEventProperties.Nodes.Insert(0, treEventStatuses)
                            treEventProperties.Nodes.Insert(0, treEventRooms)
                            If Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.RoomPreference) Then
                                treEventProperties.Nodes.Insert(0, treEventBuildingProcesses)
                            End If
                            treEventProperties.Nodes.Insert(0, treEventProcesses)
                            treEventProperties.Nodes.Insert(0, treEventCategories)
                        End If
                    Else
                        'remove all non-template event nodes when user type is User but template has been selected
                        treEventProperties.Nodes.Remove(treEventCategories)
                        treEventProperties.Nodes.Remove(treEventProcesses)
                        treEventProperties.Nodes.Remove(treEventBuildingProcesses)
                        treEventProperties.Nodes.Remove(treEventRooms)
                        treEventProperties.Nodes.Remove(treEventStatuses)
                        treEventProperties.Nodes.Remove(treEventQueries)
                    End If

                    'add Academic node if user type is User and the  CLAM license is present
                    If Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.CLAM) Then
                        ' The academic branch is appended under the root at most once, and only
                        ' with the CLAM key.
                        If Not treUser.Nodes.Contains(treAcademicProperties) Then treUser.Nodes.Add(treAcademicProperties)
                    End If

            End Select

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region
End Class
