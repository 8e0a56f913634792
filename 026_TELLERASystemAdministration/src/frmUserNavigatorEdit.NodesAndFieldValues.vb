' Keeps the user edit form and the User object held in TELLERAObject in step. SetFieldDataSources
' fills the combo boxes from List queries, passing in the record's current IDs. SetLabels applies
' configurable singular titles. SetAcademicUserType enables or disables controls and adds or
' removes the shared treAcademicProcesses node according to the academic type and template.
' GetFieldValues copies control values back onto the User and then moves the navigator to a
' properties node whose required combos are still blank. Each override calls its base method first
' and then sets its own fields.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.LicenseEnums
Imports TELLERA.Common.Globals
Imports TELLERA.Common

Partial Public Class frmUserNavigatorEdit
    Inherits EditForm


    ''' <summary>
    ''' Members take implicit values from 0 in declaration order, so reordering any of these enums
    ''' renumbers them.
    ''' </summary>
    Private Enum UserNodes
        [Event]
        Academic
    End Enum

    Private Enum EventNodes
        Categories
        Processes
        BuildingProcesses
        Rooms
        Statuses
        Queries
    End Enum

    Private Enum AcademicNodes
        Processes
    End Enum

    ''' <summary>
    ''' Only changes controls and the academic tree, never the User. Blank type and template combos
    ''' are first defaulted to Department and 0, and the Select then works on those values.
    ''' </summary>
    Private Sub SetAcademicUserType()
        Try
            If (cboAcademicType.CheckValueSelected = Constants.EMSIDNothing) Then
                cboAcademicType.SelectedValue = AcademicType.Department
            End If

            If (cboAcademicTemplate.CheckValueSelected = Constants.EMSIDNothing) Then
                cboAcademicTemplate.SelectedValue = 0
            End If

            Select Case CType(cboAcademicType.SelectedValue, AcademicType)
                Case AcademicType.Campus
                    cboAcademicUnit.SelectedValue = -1
                    lblAcademicUnit.Enabled = False
                    cboAcademicUnit.Enabled = False
                    lblAcademicTemplate.Enabled = True
                    cboAcademicTemplate.Enabled = True

                    ' Template 0 shows the processes node and any other template hides it. For
                    ' example, Campus with template 0 inserts it at index 0, and Campus with
                    ' template 5 removes it.
                    If (cboAcademicTemplate.SelectedValue = 0) Then
                        ' The Contains checks keep the single shared node from being inserted
                        ' twice or removed when it is absent, so repeated calls leave the tree
                        ' stable.
                        If Not treAcademicProperties.Nodes.Contains(treAcademicProcesses) Then
                            treAcademicProperties.Nodes.Insert(0, treAcademicProcesses)
                        End If
                    Else
                        If treAcademicProperties.Nodes.Contains(treAcademicProcesses) Then
                            treAcademicProperties.Nodes.Remove(treAcademicProcesses)
                        End If
                    End If
                Case AcademicType.Department
                    lblAcademicTemplate.Enabled = True
                    cboAcademicTemplate.Enabled = True
                    lblAcademicUnit.Enabled = True
                    cboAcademicUnit.Enabled = True

                    If (cboAcademicTemplate.SelectedValue = 0) Then
                        If Not treAcademicProperties.Nodes.Contains(treAcademicProcesses) Then
                            treAcademicProperties.Nodes.Insert(0, treAcademicProcesses)
                        End If
                    Else
                        If treAcademicProperties.Nodes.Contains(treAcademicProcesses) Then
                            treAcademicProperties.Nodes.Remove(treAcademicProcesses)
                        End If
                    End If
                ' Sports forces template 0 and locks that combo, so the processes node is always
                ' present for this type.
                Case AcademicType.Sports
                    lblAcademicUnit.Enabled = True
                    cboAcademicUnit.Enabled = True

                    cboAcademicTemplate.SelectedValue = 0
                    lblAcademicTemplate.Enabled = False
                    cboAcademicTemplate.Enabled = False

                    If Not treAcademicProperties.Nodes.Contains(treAcademicProcesses) Then
                        treAcademicProperties.Nodes.Insert(0, treAcademicProcesses)
                    End If
            End Select
        Catch ex As Exception
            ' Errors are routed to the form's handler, so controls already changed before the
            ' failure keep their new state.
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The label follows the combo's current view type. Any other value leaves the text as
    ''' SetLabels set it.
    ''' </summary>
    Private Sub SetDefaultBuildingLabel()
        Try
            Select Case cboDefaultBuilding.BuildingViewType
                Case BuildingViewType.Areas
                    lblDefaultBuilding.Text = String.Concat(Variables.TELLERASettings.AreaTitleSingular, ":")
                Case BuildingViewType.Buildings
                    lblDefaultBuilding.Text = String.Concat(Variables.TELLERASettings.BuildingTitleSingular, ":")
                Case BuildingViewType.Views
                    lblDefaultBuilding.Text = "View:"
            End Select
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The test at 109 reads the User's Type and AcademicType before this method changes them. An
    ''' AcademicEvent user, or one already stored as Sports, gets only the fields from 178 onward.
    ''' </summary>
    Protected Overrides Sub GetFieldValues()
        Dim intSingleTimeZoneID As Integer

        MyBase.GetFieldValues()

        If (DirectCast(TELLERAObject, User).Type <> UserType.AcademicEvent AndAlso DirectCast(TELLERAObject, User).AcademicType <> AcademicType.Sports) Then
            'Set user type
            DirectCast(TELLERAObject, User).Type = intUserType

            'Set academic user type
            If (cboAcademicType.CheckValueSelected = Constants.EMSIDNothing) Then
                ' The default is written into the combo itself, so the form displays it and the
                ' Select at 135 sees it too.
                cboAcademicType.SelectedValue = AcademicType.Department
            End If

            DirectCast(TELLERAObject, User).AcademicType = cboAcademicType.SelectedValue
            ' For Academic users this is overwritten at 126 with -1.
            DirectCast(TELLERAObject, User).AcademicUnitID = cboAcademicUnit.CheckValueSelected

            'Set user options based on user type
            Select Case intUserType
                ' Academic users carry no template or domain (both 0) and no unit (-1). Event
                ' users take both combos, and AcademicEvent users take a domain with template 0.
                Case UserType.Academic
                    DirectCast(TELLERAObject, User).TemplateID = 0
                    DirectCast(TELLERAObject, User).DomainID = 0
                    DirectCast(TELLERAObject, User).AcademicUnitID = -1
                Case UserType.Event
                    DirectCast(TELLERAObject, User).DomainID = cboDomain.CheckValueSelected
                    DirectCast(TELLERAObject, User).TemplateID = cboTemplate.CheckValueSelected
                Case UserType.AcademicEvent
                    DirectCast(TELLERAObject, User).DomainID = cboDomain.CheckValueSelected
                    DirectCast(TELLERAObject, User).TemplateID = 0
            End Select

            ' Sports always stores academic template 0, matching the locked combo set by
            ' SetAcademicUserType.
            Select Case CType(cboAcademicType.SelectedValue, AcademicType)
                Case AcademicType.Department, AcademicType.Campus
                    DirectCast(TELLERAObject, User).AcademicTemplateID = cboAcademicTemplate.CheckValueSelected
                Case AcademicType.Sports
                    DirectCast(TELLERAObject, User).AcademicTemplateID = 0
            End Select

            DirectCast(TELLERAObject, User).ReportFooterInitials = txtInitials.Text
            DirectCast(TELLERAObject, User).UserNameInternal = txtUserID.Text
            DirectCast(TELLERAObject, User).Password = txtPassword.Text
            DirectCast(TELLERAObject, User).NetworkID = txtNetworkID.Text
            DirectCast(TELLERAObject, User).ExternalReference = txtExternalReference.Text
            DirectCast(TELLERAObject, User).Phone = txtPhone.Text
            DirectCast(TELLERAObject, User).Fax = txtFax.Text
            DirectCast(TELLERAObject, User).EmailAddress = txtEmailAddress.Text
            DirectCast(TELLERAObject, User).Title = txtTitle.Text
            DirectCast(TELLERAObject, User).EventCoordinator = chkEventCoordinator.Checked
            DirectCast(TELLERAObject, User).Salesperson = chkSalesperson.Checked
            DirectCast(TELLERAObject, User).Notes = txtNotes.Text
            DirectCast(TELLERAObject, User).DepartmentID = cboDepartment.CheckValueSelected

            ' The gate reads the logged-in user's type (Variables.TELLERAUser), not the record
            ' being edited. When the TimeOff key is licensed and that user isn't Academic,
            ' DefaultBuildingID keeps its stored value.
            If (Not Variables.TELLERASettings.LicenseKeys.Contains(LicenseKey.TimeOff) OrElse (Variables.TELLERAUser.Type = UserType.Academic)) Then
                DirectCast(TELLERAObject, User).DefaultBuildingID = cboDefaultBuilding.SelectedValue
            End If

            ' A deliberate "no time zone" choice is stored as EMSIDNothing explicitly rather than
            ' taken from the combo.
            If (cboTimeZone.SelectNothingFlag) Then
                DirectCast(TELLERAObject, User).TimeZoneID = Constants.EMSIDNothing
            Else
                DirectCast(TELLERAObject, User).TimeZoneID = cboTimeZone.CheckValueSelected
            End If

            DirectCast(TELLERAObject, User).DefaultEventTypeID = cboDefaultEventType.CheckValueSelected
            DirectCast(TELLERAObject, User).DefaultReservationSourceID = cboDefaultReservationSourceID.CheckValueSelected
            DirectCast(TELLERAObject, User).DefaultEventName = txtDefaultEventName.Text
            DirectCast(TELLERAObject, User).DefaultStatusID = cboDefaultStatus.CheckValueSelected
            DirectCast(TELLERAObject, User).DefaultStartTime = timDefaultStartTime.TimeSelected
            DirectCast(TELLERAObject, User).DefaultEndTime = timDefaultEndTime.TimeSelected
        End If

        'Always set fields for all user types
        DirectCast(TELLERAObject, User).UserName = txtName.Text
        ' The User stores an Active flag, while the form shows the opposite as Inactive.
        DirectCast(TELLERAObject, User).Active = Not chkInactive.Checked
        DirectCast(TELLERAObject, User).UseDefaultTimeZoneForAuditTimes = chkDisplayAuditTimesDefaultTimeZone.Checked

        ' Tests AcademicType after 118 may have updated it. Sports users keep their stored
        ' category, status, room, query and building lists.
        If (DirectCast(TELLERAObject, User).AcademicType <> AcademicType.Sports) Then
            'Set lists
            DirectCast(TELLERAObject, User).Categories = dvwCategories
            DirectCast(TELLERAObject, User).Statuses = dvwStatuses

            ' While blnRoomsFilled is false, the User's Rooms are not assigned here and keep their
            ' earlier value.
            If (blnRoomsFilled) Then
                DirectCast(TELLERAObject, User).Rooms = rpRooms.Rooms
            End If

            DirectCast(TELLERAObject, User).Queries = dvwQueries
            DirectCast(TELLERAObject, User).Buildings = dvwBuildings
        End If

        ' Security processes are assigned for every user, whatever its type.
        DirectCast(TELLERAObject, User).SecurityProcesses = dvwProcesses

        'Set navigator tree node to appropriate node based on mandatory fields for each usertype
        If (cboDomain.CheckValueSelected = Constants.EMSIDNothing) OrElse
           (cboAcademicUnit.CheckValueSelected = Constants.EMSIDNothing) OrElse
           (cboAcademicTemplate.CheckValueSelected = Constants.EMSIDNothing) Then

            ' The selection is set before field values are checked, and the event check below runs
            ' second. If both groups have blanks, the event properties node ends up selected.
            treNavigator.SelectedNode = treAcademicProperties
        End If

        If (cboDepartment.CheckValueSelected = Constants.EMSIDNothing) OrElse
           (cboTimeZone.CheckValueSelected = Constants.EMSIDNothing) OrElse
           (cboDefaultEventType.CheckValueSelected = Constants.EMSIDNothing) OrElse
           (cboDefaultReservationSourceID.CheckValueSelected = Constants.EMSIDNothing) OrElse
           (cboDefaultStatus.CheckValueSelected = Constants.EMSIDNothing) Then

            treNavigator.SelectedNode = treEventProperties
        End If

        ' With a one-zone limit and no zone recorded yet (0), the first non-blank zone chosen here
        ' is written into the global settings.
        If (Variables.TELLERASettings.TimeZoneLimit = 1 AndAlso Variables.TELLERASettings.SingleTimeZoneID = 0 AndAlso cboTimeZone.CheckValueSelected <> Constants.EMSIDNothing) Then
            intSingleTimeZoneID = cboTimeZone.SelectedValue
            Variables.TELLERASettings.SingleTimeZoneID = intSingleTimeZoneID
        End If
    End Sub

    ''' <summary>
    ''' The base labels are set first and then overridden with configurable titles plus a colon.
    ''' </summary>
    Protected Overrides Sub SetLabels()
        MyBase.SetLabels()

        lblAcademicDomain.Text = String.Concat(Variables.TELLERASettings.DomainTitleSingular, ":")
        lblAcademicUnit.Text = String.Concat(Variables.TELLERASettings.AcademicUnitTitleSingular, ":")
        ' Always uses the Building title. SetDefaultBuildingLabel can later change it to the Area
        ' title or "View:".
        lblDefaultBuilding.Text = String.Concat(Variables.TELLERASettings.BuildingTitleSingular, ":")

        chkEventCoordinator.Text = String.Concat(Variables.TELLERASettings.EventCoordinatorTitle, ":")
        chkSalesperson.Text = String.Concat(Variables.TELLERASettings.SalespersonTitle, ":")
    End Sub

    Protected Overrides Sub SetFieldDataSources()
        Dim dvwAreas As DataView
        Dim dvwViews As DataView

        MyBase.SetFieldDataSources()

        'Fill enhanced comboboxes
        cboDepartment.DataSource = List.Departments(True, True, False, DirectCast(TELLERAObject, User).DepartmentID)

        ' Areas and views are first requested for this user's ID. An empty result falls back to
        ' the ID 0 query, so a user with no areas of its own gets List.Areas(0, True).
        dvwAreas = List.Areas(DirectCast(TELLERAObject, User).ID, True)
        dvwViews = List.Views(False, DirectCast(TELLERAObject, User).ID, False, True)

        If (dvwAreas.Count = 0) Then
            dvwAreas = List.Areas(0, True)
        End If

        If (dvwViews.Count = 0) Then
            dvwViews = List.Views(False, 0, False, True)
        End If

        ' The visible list depends on the stored DefaultBuildingType. Any other type leaves
        ' DataSource unset here.
        Select Case DirectCast(TELLERAObject, User).DefaultBuildingType
            Case BuildingViewType.Areas
                cboDefaultBuilding.DataSource = dvwAreas
            Case BuildingViewType.Buildings
                cboDefaultBuilding.DataSource = List.Buildings(True, False, True)
            Case BuildingViewType.Views
                cboDefaultBuilding.DataSource = dvwViews
        End Select

        ' The combo also keeps all three lists, so it can switch between building, area and view
        ' lists. The buildings list is queried separately from the one at 255.
        cboDefaultBuilding.Buildings = List.Buildings(True, False, True)
        cboDefaultBuilding.Areas = dvwAreas
        cboDefaultBuilding.Views = dvwViews

        cboTimeZone.DataSource = List.TimeZones(True, -1, False, True)
        cboDefaultStatus.DataSource = List.Statuses(True, DirectCast(TELLERAObject, User).DefaultStatusID, 0)
        cboDefaultEventType.DataSource = List.EventTypes(True, DirectCast(TELLERAObject, User).DefaultEventTypeID)

        cboTemplate.DataSource = List.UserTemplates(DirectCast(TELLERAObject, User).TemplateID, DirectCast(TELLERAObject, User).ID)

        'Fill other controls
        cboDomain.DataSource = List.CampusDomains(True)
        ' The academic template list is built from the record's AcademicTemplateID.
        cboAcademicTemplate.DataSource = List.AcademicUserTemplates(DirectCast(TELLERAObject, User).AcademicTemplateID, Constants.EMSIDNothing)
        ' Academic types come from LocalList, not List like the other combos. SetAcademicUserType
        ' later casts the selected value to AcademicType.
        cboAcademicType.DataSource = LocalList.AcademicTypes(False)
        cboDefaultReservationSourceID.DataSource = List.ReservationSources(True, DirectCast(TELLERAObject, User).DefaultReservationSourceID)
    End Sub

End Class
