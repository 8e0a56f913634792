' Edits one AcademicUnit in a form built on EditForm. FillForm copies the unit's fields into the
' controls, event handlers keep dependent controls in step while the user works, and
' GetFieldValues writes the controls back onto the same object. intGroupID carries the chosen
' group between the group combo, the browse dialog and the reset button, while the web user ID is
' written straight onto the unit so SetWebTemplate can reload templates for it. Picking a domain
' reloads rooms, subjects and the building lists, and room changes call EnableDomain, which locks
' the domain once rooms or subjects exist. The three building preference combos form a chain in
' which each later one opens only when the one before holds a positive value.
Imports TELLERA.Common.List
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.BaseObjects

Public Class frmUnitEdit
    Inherits EditForm

    ''' <summary>
    ''' Group ID for the unit. FillForm loads it from the unit, the combo, the browse dialog and the
    ''' reset button change it, and GetFieldValues copies it back to GroupID. Zero means no group,
    ''' shown as "(none)" in the text box.
    ''' </summary>
    Private intGroupID As Integer

    ''' <summary>
    ''' Hands the unit to the EditForm base before the designer builds the controls.
    ''' </summary>
    Public Sub New(ByVal objCampusUnit As AcademicUnit)
        MyBase.New(objCampusUnit)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Handles both a committed pick and a validated value, so intGroupID follows the combo in
    ''' auto-fill mode, where cboGroup is the visible group control.
    ''' </summary>
    Private Sub cboGroup_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.SelectionChangeCommitted, cboGroup.SelectedValueValidated
        intGroupID = cboGroup.CheckValueSelected
    End Sub

    Private Sub btnGroupSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGroupSearch.Click
        GetGroup()
    End Sub

    ''' <summary>
    ''' Caption joins code and description. For example, code "MATH" and description "Mathematics"
    ''' give "MATH - Mathematics". It refreshes when either text box changes.
    ''' </summary>
    Private Sub txtDescription_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUnitDescription.TextChanged, txtUnitCode.TextChanged
        Try
            Me.Text = txtUnitCode.Text & " - " & txtUnitDescription.Text
        Catch Exp As Exception
            Common.Globals.Functions.ErrorHandler(Exp)
        End Try
    End Sub

    Private Sub cboDomain_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDomain.SelectionChangeCommitted, cboDomain.SelectedValueValidated
        Try
            'this is needed in case someone select "None" from the combobox - shouldn't be able to
            'set the domain to -9999
            If cboDomain.CheckValueSelected = TELLERA.Common.Constants.EMSIDNothing Then
                ' Falling back to index 0 puts the first domain in the list back in place of the
                ' "None" entry.
                cboDomain.SelectedIndex = 0
            End If

            'although the domainid is enough to filter the amount or rooms and subjects,
            '1)if we want to display the domain filter we can't enable it after the user has selected
            'the initial domain - in case he/she has selected a second domain in which case we need
            'to ensure that the domain filter is disabled as well - we then track the domain.  as a result
            '2) we also need the tracking in order to display all the rooms and subjects regardless if they
            'are inactive.  also, without it we will not be able to uncheck inactive meeting rooms if we
            'were over filtering based on the last domainid. Therefore we now track the domainid in both
            'rooms and subjects.  see the picker and roompicker control functions for more information
            'overriden routine svcs.fillroom

            rpRooms.DomainID = cboDomain.SelectedValue
            ' The picker is given the new domain before loading, so its filtering and tracking
            ' both use the new domain.
            rpRooms.LoadRooms(cboDomain.SelectedValue)

            'overriden routine svcs.fillsubjects
            pikSubjects.Items = TELLERA.Common.List.Subjects(TELLERA.Common.Constants.CampusSubjectParentType.AcademicUnit, cboDomain.SelectedValue, DirectCast(TELLERAObject, AcademicUnit).ID, -9999)
            pikSubjects.FillItems()

            ' Buildings, areas and views are all filtered by domain, so all three building combos
            ' are rebuilt here.
            SetBuildings()
        Catch Exp As Exception
            Common.Globals.Functions.ErrorHandler(Exp)
        End Try
    End Sub

    ''' <summary>
    ''' Every room picker change re-checks whether the domain may still be changed.
    ''' </summary>
    Private Sub rpRooms_Updated() Handles rpRooms.Updated
        EnableDomain()
    End Sub

    Private Sub btnReset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReset.Click
        Try
            ' Zero matches the value FillForm treats as no group.
            intGroupID = 0
            txtGroup.Text = "(none)"
        Catch exp As Exception
            Common.Globals.Functions.ErrorHandler(exp)
        End Try
    End Sub

    Private Sub btnSearchWebUser_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchWebUser.Click
        GetWebUser()
    End Sub

    ''' <summary>
    ''' Clears the unit's web user, which also empties and disables the template combo.
    ''' </summary>
    Private Sub btnResetWebUser_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnResetWebUser.Click
        ResetWebUser()
    End Sub

    ''' <summary>
    ''' Each building combo relabels its own row, then re-applies the chain rule, which may clear
    ''' and disable the combos after it.
    ''' </summary>
    Private Sub cboBuilding1_Updated() Handles cboBuilding1.Updated
        SetBuildingLabel(cboBuilding1, lblBuilding1)
        SetBuildingPreferences()
    End Sub
    Private Sub cboBuilding2_Updated() Handles cboBuilding2.Updated
        SetBuildingLabel(cboBuilding2, lblBuilding2)
        SetBuildingPreferences()
    End Sub
    Private Sub cboBuilding3_Updated() Handles cboBuilding3.Updated
        SetBuildingLabel(cboBuilding3, lblBuilding3)
        SetBuildingPreferences()
    End Sub

    ''' <summary>
    ''' Calls the base first, then fills the controls from the unit. The domain is set before rooms,
    ''' subjects and SetBuildings, because those lists are filtered by cboDomain's value. Saved
    ''' building types and IDs are applied only after SetBuildings has given each combo its data and
    ''' reset it to the Building type. SetBuildingPreferences runs last so the enabled states match
    ''' the loaded values.
    ''' </summary>
    Protected Overrides Sub FillForm()
        Try
            Me.Cursor = Cursors.WaitCursor
            MyBase.FillForm()

            ShowInActiveCheckBox = False

            'disable only these fields when imported
            If DirectCast(TELLERAObject, AcademicUnit).Imported = False Then
                txtUnitCode.ReadOnly = False
                txtUnitDescription.ReadOnly = False
            Else
                ActiveControl = cboDomain
            End If

            intGroupID = DirectCast(TELLERAObject, AcademicUnit).GroupID
            txtUnitCode.Text = DirectCast(TELLERAObject, AcademicUnit).UnitCode
            txtUnitDescription.Text = DirectCast(TELLERAObject, AcademicUnit).UnitDescription
            cboEventType.SelectedValue = DirectCast(TELLERAObject, AcademicUnit).EventTypeID
            cboDomain.SelectedValue = DirectCast(TELLERAObject, AcademicUnit).DomainID

            ' The auto-fill setting decides whether the group is picked from a combo, or shown as
            ' text with browse and reset buttons. Groups is passed the unit's current GroupID.
            If Common.Globals.Variables.TELLERASettings.AutoFillGroupFields = True Then
                cboGroup.DataSource = Common.List.Groups(False, False, DirectCast(TELLERAObject, AcademicUnit).GroupID)
                cboGroup.SelectedValue = intGroupID
                txtGroup.Visible = False
                btnReset.Visible = False
            Else
                cboGroup.Visible = False
                txtGroup.Text = DirectCast(TELLERAObject, AcademicUnit).GroupName
                If intGroupID = 0 Then txtGroup.Text = "(none)"
            End If

            ' The picker gets the domain and the unit ID before LoadRooms. The unit's rooms
            ' replace the picker's list only when the unit has some.
            rpRooms.DomainID = DirectCast(TELLERAObject, AcademicUnit).DomainID
            rpRooms.ParentID = DirectCast(TELLERAObject, AcademicUnit).ID
            If Not DirectCast(TELLERAObject, AcademicUnit).Rooms Is Nothing Then rpRooms.Rooms = DirectCast(TELLERAObject, AcademicUnit).Rooms

            rpRooms.LoadRooms(DirectCast(TELLERAObject, AcademicUnit).DomainID)
            If Not DirectCast(TELLERAObject, AcademicUnit).Subjects Is Nothing Then
                pikSubjects.Items = DirectCast(TELLERAObject, AcademicUnit).Subjects
            Else
                ' With no subjects on the unit, the list is fetched for the AcademicUnit parent
                ' type with 0.
                pikSubjects.Items = Common.List.Subjects(CampusSubjectParentType.AcademicUnit, 0)
            End If

            'web user and application template
            txtWebUser.Text = DirectCast(TELLERAObject, AcademicUnit).WebUser
            ' The web user group box is shown only when the AccessOnline license key is present.
            gbVirtual.Visible = Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.AccessOnline)

            SetBuildings()

            cboBuilding1.BuildingViewType = DirectCast(TELLERAObject, AcademicUnit).PreferenceBuildingType
            cboBuilding1.SelectedValue = DirectCast(TELLERAObject, AcademicUnit).PreferenceBuildingID
            chkBuildingRequired.Checked = DirectCast(TELLERAObject, AcademicUnit).BuildingRequired
            SetBuildingLabel(cboBuilding1, lblBuilding1)

            ' Second and third preferences load only when PatchNumber is at least 201712180.
            ' Otherwise both combos stay disabled. GetFieldValues and SetBuildingPreferences test
            ' the same threshold.
            If PatchNumber >= 201712180 Then
                cboBuilding2.BuildingViewType = DirectCast(TELLERAObject, AcademicUnit).PreferenceSecondBuildingType
                cboBuilding2.SelectedValue = DirectCast(TELLERAObject, AcademicUnit).PreferenceSecondBuildingID
                cboBuilding3.BuildingViewType = DirectCast(TELLERAObject, AcademicUnit).PreferenceThirdBuildingType
                cboBuilding3.SelectedValue = DirectCast(TELLERAObject, AcademicUnit).PreferenceThirdBuildingID

                SetBuildingLabel(cboBuilding2, lblBuilding2)
                SetBuildingLabel(cboBuilding3, lblBuilding3)
            Else
                cboBuilding2.Enabled = False
                cboBuilding3.Enabled = False
            End If

            SetBuildingPreferences()

        Catch exp As Exception
            Common.Globals.Functions.ErrorHandler(exp)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Opens the group browser modally, owned by MdiParent. On OK, it stores the ID and updates
    ''' whichever control the auto-fill setting made visible. The dialog is disposed whether or not
    ''' OK was chosen.
    ''' </summary>
    Private Sub GetGroup()
        Try
            Dim frmChoose As New Reservations.frmGroupBrowse
            If frmChoose.ShowDialog(MdiParent) = DialogResult.OK Then
                intGroupID = frmChoose.GroupID
                If Common.Globals.Variables.TELLERASettings.AutoFillGroupFields = True Then
                    cboGroup.DataSource = Common.List.Groups(False, False, intGroupID)
                    cboGroup.SelectedValue = intGroupID
                Else
                    txtGroup.Text = frmChoose.GroupName
                End If
            End If
            frmChoose.Dispose()
            frmChoose = Nothing
        Catch exp As Exception
            Common.Globals.Functions.ErrorHandler(exp)
        End Try
    End Sub
    ''' <summary>
    ''' AndAlso binds tighter than OrElse. So the domain is locked when the user is neither an
    ''' administrator nor has SetupDomains access, or when any room is selected, or when any subject
    ''' is listed. For example, an administrator with one subject still gets a disabled combo.
    ''' </summary>
    Private Sub EnableDomain()
        Try
            If TELLERAUser.Type <> UserType.Administrator AndAlso Not TELLERAUser.SecurityAccess(SecurityProcess.SetupDomains) OrElse rpRooms.RoomsSelected OrElse pikSubjects.Items.Count > 0 Then
                'the user cannot change the domain of a unit after rooms and/or subjects have been added
                lblDomain.Enabled = False
                cboDomain.Enabled = False
            Else
                lblDomain.Enabled = True
                cboDomain.Enabled = True
            End If
        Catch Exp As Exception
            Common.Globals.Functions.ErrorHandler(Exp)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the controls back after the base does its part. Combos read through
    ''' CheckValueSelected, and building IDs through SelectedValue. Below the PatchNumber threshold,
    ''' the unit's second and third preferences are left untouched. WebUserID is not set here,
    ''' because GetWebUser and ResetWebUser write it directly.
    ''' </summary>
    Protected Overrides Sub GetFieldValues()
        MyBase.GetFieldValues()
        DirectCast(TELLERAObject, AcademicUnit).UnitCode = txtUnitCode.Text
        DirectCast(TELLERAObject, AcademicUnit).UnitDescription = txtUnitDescription.Text
        DirectCast(TELLERAObject, AcademicUnit).EventTypeID = cboEventType.CheckValueSelected
        DirectCast(TELLERAObject, AcademicUnit).GroupID = intGroupID
        DirectCast(TELLERAObject, AcademicUnit).WebTemplateID = cboWebTemplate.CheckValueSelected
        DirectCast(TELLERAObject, AcademicUnit).DomainID = cboDomain.CheckValueSelected
        DirectCast(TELLERAObject, AcademicUnit).Rooms = rpRooms.Rooms
        DirectCast(TELLERAObject, AcademicUnit).Subjects = pikSubjects.Items
        DirectCast(TELLERAObject, AcademicUnit).PreferenceBuildingType = cboBuilding1.BuildingViewType
        DirectCast(TELLERAObject, AcademicUnit).PreferenceBuildingID = cboBuilding1.SelectedValue
        DirectCast(TELLERAObject, AcademicUnit).BuildingRequired = chkBuildingRequired.Checked
        If PatchNumber >= 201712180 Then
            DirectCast(TELLERAObject, AcademicUnit).PreferenceSecondBuildingType = cboBuilding2.BuildingViewType
            DirectCast(TELLERAObject, AcademicUnit).PreferenceSecondBuildingID = cboBuilding2.SelectedValue
            DirectCast(TELLERAObject, AcademicUnit).PreferenceThirdBuildingType = cboBuilding3.BuildingViewType
            DirectCast(TELLERAObject, AcademicUnit).PreferenceThirdBuildingID = cboBuilding3.SelectedValue
        End If
    End Sub
    ''' <summary>
    ''' Captions come from the configurable singular and plural titles. For example, a
    ''' BuildingTitleSingular of "Hall" gives "Hall 1:". SetBuildingLabel may later replace the
    ''' building labels to match each combo's view type.
    ''' </summary>
    Protected Overrides Sub SetLabels()
        MyBase.SetLabels()
        Text = TELLERASettings.AcademicUnitTitleSingular
        lblUnitCode.Text = TELLERASettings.AcademicUnitTitleSingular & " Code:"
        lblUnit.Text = TELLERASettings.AcademicUnitTitleSingular & ":"
        lblDomain.Text = TELLERASettings.DomainTitleSingular & ":"
        lblGroup.Text = TELLERASettings.GroupTitleSingular & ":"
        tabDescription.Text = TELLERASettings.AcademicUnitTitleSingular
        tabRooms.Text = TELLERASettings.RoomTitlePlural
        tabSubjects.Text = TELLERASettings.SubjectTitlePlural
        gbBuildingPreferences.Text = TELLERASettings.BuildingTitleSingular & " Preferences"
        lblBuilding1.Text = TELLERASettings.BuildingTitleSingular & " 1:"
        lblBuilding2.Text = TELLERASettings.BuildingTitleSingular & " 2:"
        lblBuilding3.Text = TELLERASettings.BuildingTitleSingular & " 3:"
    End Sub
    Protected Overrides Sub SetFieldDataSources()
        MyBase.SetFieldDataSources()
        ' The event type list is passed the unit's current EventTypeID.
        cboEventType.DataSource = Common.List.EventTypes(True, DirectCast(TELLERAObject, AcademicUnit).EventTypeID)
        cboDomain.DataSource = Common.List.CampusDomains(False)
        ' Initialize mode selects the unit's saved template instead of auto-picking one.
        SetWebTemplate(True)
    End Sub
    ''' <summary>
    ''' Fetches buildings, areas and views once for the current domain and unit, then shares them
    ''' out to all three combos.
    ''' </summary>
    Private Sub SetBuildings()
        Try
            Dim dvwBuildings As DataView = Common.List.CampusBuildings(False, True, cboDomain.CheckValueSelected, DirectCast(TELLERAObject, AcademicUnit).ID)
            Dim dvwAreas As DataView = Common.List.CampusAreas(cboDomain.CheckValueSelected)
            Dim dvwViews As DataView = Common.List.CampusViews(cboDomain.CheckValueSelected, TELLERAUser.ID)

            SetBuildings(cboBuilding1, lblBuilding1, dvwBuildings, dvwAreas, dvwViews)
            SetBuildings(cboBuilding2, lblBuilding2, dvwBuildings, dvwAreas, dvwViews)
            SetBuildings(cboBuilding3, lblBuilding3, dvwBuildings, dvwAreas, dvwViews)

        Catch Exp As Exception
            Common.Globals.Functions.ErrorHandler(Exp)
        End Try
    End Sub
    Private Sub SetBuildings(cboBuilding As Common.Controls.BuildingComboBox, lblBuilding As Common.Controls.Label, dvwBuildings As DataView, dvwAreas As DataView, dvwViews As DataView)
        ' Each combo gets its own DataViews over the shared tables, copying filter and sort. This
        ' way, filtering or sorting in one combo does not move the others. Within a combo, the
        ' displayed list is kept separate from the Buildings list as well.
        Dim dvwBuildingTemp As DataView = New DataView(dvwBuildings.Table)
        dvwBuildingTemp.RowFilter = dvwBuildings.RowFilter
        dvwBuildingTemp.Sort = dvwBuildings.Sort
        Dim dvwAreaTemp As DataView = New DataView(dvwAreas.Table)
        dvwAreaTemp.RowFilter = dvwAreas.RowFilter
        dvwAreaTemp.Sort = dvwAreas.Sort
        Dim dvwViewTemp As DataView = New DataView(dvwViews.Table)
        dvwViewTemp.RowFilter = dvwViews.RowFilter
        dvwViewTemp.Sort = dvwViews.Sort
        Dim dvwBuildingDisplay As DataView = New DataView(dvwBuildings.Table)
        dvwBuildingDisplay.RowFilter = dvwBuildings.RowFilter
        dvwBuildingDisplay.Sort = dvwBuildings.Sort
        ' The type is reset to Building here, so callers must re-apply any saved type afterwards,
        ' as FillForm does.
        cboBuilding.BuildingViewType = BuildingViewType.Building
        cboBuilding.DataSource = dvwBuildingDisplay
        cboBuilding.Buildings = dvwBuildingTemp
        cboBuilding.Areas = dvwAreaTemp
        cboBuilding.Views = dvwViewTemp
        SetBuildingLabel(cboBuilding, lblBuilding)
    End Sub
    ''' <summary>
    ''' The position number is chosen by label identity and stays 0 for any other label. For
    ''' example, an Area-type combo with lblBuilding2 gets AreaTitleSingular followed by " 2:".
    ''' </summary>
    Private Sub SetBuildingLabel(cboBuilding As Common.Controls.BuildingComboBox, lblBuilding As Common.Controls.Label)
        Try
            Dim intBuildingNumber As Integer
            If lblBuilding Is lblBuilding1 Then
                intBuildingNumber = 1
            ElseIf lblBuilding Is lblBuilding2 Then
                intBuildingNumber = 2
            ElseIf lblBuilding Is lblBuilding3 Then
                intBuildingNumber = 3
            End If
            Select Case cboBuilding.BuildingViewType
                Case BuildingViewType.Area
                    lblBuilding.Text = Common.Globals.Variables.TELLERASettings.AreaTitleSingular & " " & intBuildingNumber & ":"
                Case BuildingViewType.Building
                    lblBuilding.Text = Common.Globals.Variables.TELLERASettings.BuildingTitleSingular & " " & intBuildingNumber & ":"
                Case BuildingViewType.View
                    lblBuilding.Text = "View " & intBuildingNumber & ":"
            End Select

        Catch exp As Exception
            Common.Globals.Functions.ErrorHandler(exp)
        End Try
    End Sub
    ''' <summary>
    ''' Chain rule. For example, building 1 = 5 and building 2 = 0 enables the required check box
    ''' and combo 2, but clears and disables combo 3. If building 1 is 0, the required box is
    ''' unchecked and disabled, and both later combos are cleared.
    ''' </summary>
    Private Sub SetBuildingPreferences()
        Try
            If cboBuilding1.SelectedValue > 0 Then
                chkBuildingRequired.Enabled = True
                ' Below the PatchNumber threshold, only the first preference can be used.
                If PatchNumber >= 201712180 Then
                    cboBuilding2.Enabled = True
                    If cboBuilding2.SelectedValue > 0 Then
                        cboBuilding3.Enabled = True
                    Else
                        DisableBuildingPreference(cboBuilding3, lblBuilding3)
                    End If
                Else
                    DisableBuildingPreference(cboBuilding2, lblBuilding2)
                    DisableBuildingPreference(cboBuilding3, lblBuilding3)
                End If
            Else
                chkBuildingRequired.Checked = False
                chkBuildingRequired.Enabled = False
                DisableBuildingPreference(cboBuilding2, lblBuilding2)
                DisableBuildingPreference(cboBuilding3, lblBuilding3)
            End If
        Catch exp As Exception
            Common.Globals.Functions.ErrorHandler(exp)
        End Try
    End Sub
    ''' <summary>
    ''' Resets the type to Building and the value to 0 before disabling. As a result, a disabled
    ''' slot saves 0 in GetFieldValues and its label shows the building title again.
    ''' </summary>
    Private Sub DisableBuildingPreference(cboBuilding As Common.Controls.BuildingComboBox, lblBuilding As Common.Controls.Label)
        cboBuilding.BuildingViewType = BuildingViewType.Building
        cboBuilding.SelectedValue = 0
        cboBuilding.Enabled = False
        SetBuildingLabel(cboBuilding, lblBuilding)
    End Sub

    Private Sub ResetWebUser()
        Try
            ' Zero means no web user. SetWebTemplate then loads its list with 0 selected and
            ' disables the template combo.
            DirectCast(TELLERAObject, AcademicUnit).WebUserID = 0
            txtWebUser.Text = "(none)"
            SetWebTemplate()

        Catch exp As Exception
            Common.Globals.Functions.ErrorHandler(exp)
        End Try
    End Sub
    ''' <summary>
    ''' Lists only active web users. On OK, it writes the chosen ID straight onto the unit, then
    ''' reloads templates outside initialize mode so a single template is picked automatically.
    ''' </summary>
    Private Sub GetWebUser()
        Try
            Dim frmChoose As Reservations.frmWebUserPicker = New Reservations.frmWebUserPicker
            frmChoose.ActiveOnly = True
            If frmChoose.ShowDialog = DialogResult.OK Then
                txtWebUser.Text = frmChoose.WebUser
                DirectCast(TELLERAObject, AcademicUnit).WebUserID = frmChoose.WebUserID
                SetWebTemplate()
            End If
            frmChoose.Dispose()
            frmChoose = Nothing

        Catch exp As Exception
            Common.Globals.Functions.ErrorHandler(exp)
        End Try
    End Sub

    ''' <summary>
    ''' Used after the web user changes, so it never restores the saved template.
    ''' </summary>
    Private Sub SetWebTemplate()
        SetWebTemplate(False)
    End Sub

    ''' <summary>
    ''' With no web user, the list is loaded, 0 is selected and the combo is disabled. With a web
    ''' user, the list holds that user's templates, and the unit's saved WebTemplateID is passed
    ''' along. In initialize mode, the saved template is selected. Otherwise, a list of exactly one
    ''' row selects that row, and any other count calls SelectNothing so the user must choose.
    ''' </summary>
    Private Sub SetWebTemplate(ByVal blnInitialize As Boolean)
        Try
            'load templates already attached to the user
            If DirectCast(TELLERAObject, AcademicUnit).WebUserID = 0 Then
                cboWebTemplate.DataSource = Common.List.WebTemplates(True, DirectCast(TELLERAObject, AcademicUnit).WebUserID, Nothing, 0)
                cboWebTemplate.SelectNothingFlag = False
                cboWebTemplate.SelectedValue = 0
                lblWebTemplate.Enabled = False
                cboWebTemplate.Enabled = False
            Else
                cboWebTemplate.DataSource = Common.List.WebTemplates(False, DirectCast(TELLERAObject, AcademicUnit).WebUserID, Nothing, DirectCast(TELLERAObject, AcademicUnit).WebTemplateID)
                lblWebTemplate.Enabled = True
                cboWebTemplate.Enabled = True
                If blnInitialize Then
                    cboWebTemplate.SelectNothingFlag = False
                    cboWebTemplate.SelectedValue = DirectCast(TELLERAObject, AcademicUnit).WebTemplateID
                Else
                    If CType(cboWebTemplate.DataSource, DataView).Count = 1 Then
                        cboWebTemplate.SelectNothingFlag = False
                        cboWebTemplate.SelectedIndex = 0
                    Else
                        cboWebTemplate.SelectNothing()
                    End If
                End If
            End If

        Catch exp As Exception
            Common.Globals.Functions.ErrorHandler(exp)
        End Try
    End Sub
End Class
