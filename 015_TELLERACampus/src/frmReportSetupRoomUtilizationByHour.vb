' Drives a report setup form for room utilization by hour. It binds the domain, term and scenario
' combo boxes from List lookups, loads saved settings into the controls, and validates them before
' the report runs. Load calls FillForm, which binds the domain, then the terms for that domain,
' then the scenarios for the chosen term, and then restores settings and fills the four picker
' lists. Changing the domain reruns the term and scenario binding and clears and refills the three
' domain-filtered pickers; changing the term reruns only the scenario binding. Each of these paths
' ends in SetScenario, which shows or hides the active-scenario label.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Public Class frmReportSetupRoomUtilizationByHour
#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The setup object goes to the base form, and this code reads it back through ReportSetup with
    ''' DirectCast to ReportSetupCampus, so callers must pass that type or the casts below throw.
    ''' </summary>
    Public Sub New(ByVal objSetup As ReportSetup)
        MyBase.New(objSetup)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        AddUnlockControl(cboTerm)
        AddUnlockControl(cboScenario)
    End Sub

#End Region

#Region " Windows Form Designer Variables "
    ''' <summary>
    ''' Defaults to True, so the options tab stays unless a caller turns it off; FillForm is its
    ''' only reader.
    ''' </summary>
    Private blnShowOptions As Boolean = True
#End Region

#Region " Windows Form Designer Properties "

    ''' <summary>
    ''' Takes effect only if set before Load, because FillForm reads blnShowOptions just once.
    ''' </summary>
    Public WriteOnly Property ShowOptions() As Boolean
        Set(value As Boolean)
            blnShowOptions = Value
        End Set
    End Property


#End Region

#Region " Windows Form Designer Public Methods "

#End Region

#Region " Windows Form Designer Private Methods "

#End Region

#Region " Windows Form Designer Events "

#End Region

#Region " Windows Form Designer Overrides "

#End Region

#Region " Windows Form Events "

    Private Sub frmReportSetupRoomUtilizationByHour_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub


    ''' <summary>
    ''' Runs for both a committed pick and the combo's SelectedValueValidated event, so both paths
    ''' rebind in the same way.
    ''' </summary>
    Private Sub cboDomain_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDomain.SelectionChangeCommitted, cboDomain.SelectedValueValidated
        Try
            Dim strTemp As String
            ' When the value matches no domain, falls back to the first domain so the casts of
            ' SelectedValue below have a value.
            If cboDomain.CheckValueSelected = TELLERA.Common.Constants.EMSIDNothing Then
                cboDomain.SelectedIndex = 0
            End If
            ' The first domain committed becomes the user's default only while none is set, with 0
            ' meaning unset, as in FillForm.
            If TELLERA.Common.Globals.Variables.TELLERAUser.DefaultDomainID = 0 Then TELLERA.Common.Globals.Variables.TELLERAUser.DefaultDomainID = cboDomain.SelectedValue
            ' Keeps the setup object's domain in step with the combo before the pickers are
            ' refilled.
            DirectCast(ReportSetup, ReportSetupCampus).DomainID = CInt(cboDomain.SelectedValue)
            ' Empties the selections of the three domain-filtered pickers before they are
            ' refiltered; course types carry no DomainID filter and are left alone.
            pikUnits.MoveItems(TELLERA.Common.Constants.ListAction.RemoveAll)
            pikCampusBuildings.MoveItems(TELLERA.Common.Constants.ListAction.RemoveAll)
            pikCampusRoomTypes.MoveItems(TELLERA.Common.Constants.ListAction.RemoveAll)
            ' Remembers the term's text so that, after rebinding to the new domain's terms, a term
            ' with the same text stays chosen; if none matches, the check below falls back to the
            ' first term.
            strTemp = cboTerm.Text
            cboTerm.DataSource = List.CampusTerms(CInt(cboDomain.SelectedValue), False, True, TELLERA.Common.Globals.Variables.TELLERAUser.Type, TELLERA.Common.Globals.Variables.TELLERAUser.AcademicType)
            cboTerm.Text = strTemp
            If cboTerm.CheckValueSelected = TELLERA.Common.Constants.EMSIDNothing Then
                cboTerm.SelectedIndex = 0
            End If
            ' The combo is enabled first so that an unpublished term leaves it editable; it is
            ' disabled again below only for a published term.
            cboScenario.Enabled = True
            cboScenario.DataSource = List.CampusScenarios(cboTerm.SelectedValue, True)
            Dim drvSelected As DataRowView = DirectCast(cboTerm.SelectedItem, DataRowView)
            If drvSelected IsNot Nothing Then
                ' A published term (Published nonzero) forces scenario 0 and locks the combo;
                ' otherwise the term's own ScenarioID is selected, with a null column read as 0.
                If drvSelected("Published") <> 0 Then
                    cboScenario.SelectedValue = 0
                Else
                    cboScenario.SelectedValue = Nz(drvSelected("ScenarioID"), 0)
                End If
                ' The date range follows the selected term's start and end columns; a null in
                ' either makes CDate throw, and the Catch routes that to ErrorHandler.
                calDateStart.DateSelected = CDate(drvSelected("Start Date"))
                calDateEnd.DateSelected = CDate(drvSelected("EndDate"))
                If drvSelected("Published") <> 0 Then
                    cboScenario.Enabled = False
                End If
            End If
            ' Refilling rebuilds the DomainID filters from the newly selected domain.
            FillUnits()
            FillCampusBuildings()
            FillCampusRoomTypes()
            SetScenario()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the domain handler, minus the term rebinding and picker refills: the scenario
    ''' list, dates and scenario lock follow the newly chosen term.
    ''' </summary>
    Private Sub cboTerm_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTerm.SelectionChangeCommitted, cboTerm.SelectedValueValidated
        Try
            If cboTerm.CheckValueSelected = TELLERA.Common.Constants.EMSIDNothing Then
                cboTerm.SelectedIndex = 0
            End If
            ' -1 marks no default term, matching the check in FillForm.
            If TELLERA.Common.Globals.Variables.TELLERAUser.DefaultDomainTermID = -1 Then TELLERA.Common.Globals.Variables.TELLERAUser.DefaultDomainTermID = cboTerm.SelectedValue
            cboScenario.Enabled = True
            cboScenario.DataSource = List.CampusScenarios(cboTerm.SelectedValue, True)
            Dim drvSelected As DataRowView = DirectCast(cboTerm.SelectedItem, DataRowView)
            If drvSelected IsNot Nothing Then
                If drvSelected("Published") <> 0 Then
                    cboScenario.SelectedValue = 0
                Else
                    cboScenario.SelectedValue = Nz(drvSelected("ScenarioID"), 0)
                End If
                calDateStart.DateSelected = CDate(drvSelected("Start Date"))
                calDateEnd.DateSelected = CDate(drvSelected("EndDate"))
                If drvSelected("Published") <> 0 Then
                    cboScenario.Enabled = False
                End If
            End If
            SetScenario()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the timeframe 14 hours wide by recomputing the end from the start on each change; for
    ''' example, a start of 07:00 gives an end of 21:00.
    ''' </summary>
    Private Sub timTimeframeStart_Updated() Handles timTimeframeStart.Updated
        Try
            ' An empty start (Date.MinValue) becomes 6 hours past GetTodayOffSet, which puts the
            ' end 20 hours past it.
            If timTimeframeStart.TimeSelected = Date.MinValue Then timTimeframeStart.TimeSelected = TELLERA.Common.Functions.GetTodayOffSet.AddHours(6)
            ' When start plus 14 hours equals the literal 1/2/1900 exactly, the end is set to
            ' GetTodayOffSet plus 24 hours instead of that sum.
            If timTimeframeStart.TimeSelected.AddHours(14) = #1/2/1900# Then
                timTimeframeEnd.TimeSelected = TELLERA.Common.Functions.GetTodayOffSet.AddHours(24)
            Else
                timTimeframeEnd.TimeSelected = timTimeframeStart.TimeSelected.AddHours(14)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only the label is refreshed; the scenario list is not rebound here.
    ''' </summary>
    Private Sub cboScenario_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboScenario.SelectionChangeCommitted, cboScenario.SelectedValueValidated
        SetScenario()
    End Sub

#End Region

#Region " Windows Form Private Methods "


    ''' <summary>
    ''' Order matters: a domain is selected before terms are bound, and terms before scenarios.
    ''' SetFields runs only after every combo is bound, and the pickers are filled after it.
    ''' </summary>
    Private Sub FillForm()
        Try
            mnuOptions.Enabled = False
            If TELLERA.Common.DataAccessComponent.PatchNumber < 201711210 Then
                chkIncludeInactiveRoomCourses.Visible = False
            End If
            ' Captions come from site settings, so labels follow the configured singular and
            ' plural names.
            lblDomain.Text = Variables.TELLERASettings.DomainTitleSingular & ":"
            tabUnits.Text = Variables.TELLERASettings.AcademicUnitTitlePlural
            tabCampusBuildings.Text = Variables.TELLERASettings.BuildingTitlePlural
            tabCampusRoomTypes.Text = Variables.TELLERASettings.RoomTitleSingular & " Types"
            chkIncludeAllActiveScenarios.Text = "Include All Active Scenarios in other " & Variables.TELLERASettings.DomainTitlePlural & ":"
            chkIncludeInactiveRoomCourses.Text = "Include Inactive " & Variables.TELLERASettings.RoomTitlePlural & ":"
            cboDomain.DataSource = List.CampusDomains(False)
            ' Administrators start on their default domain, or on the first one when the default
            ' is 0; other users are set to their own DomainID.
            If Variables.TELLERAUser.Type = TELLERA.Common.Constants.UserType.Administrator Then
                If Variables.TELLERAUser.DefaultDomainID = 0 Then
                    cboDomain.SelectedIndex = 0
                Else
                    cboDomain.SelectedValue = Variables.TELLERAUser.DefaultDomainID
                End If
            Else
                cboDomain.SelectedValue = Variables.TELLERAUser.DomainID
            End If

            ' For non-administrators, the domain label and combo are enabled only with the
            ' CampusAllowDomainSelection right.
            If Variables.TELLERAUser.Type <> TELLERA.Common.Constants.UserType.Administrator Then
                lblDomain.Enabled = Variables.TELLERAUser.SecurityAccess(TELLERA.Common.Constants.SecurityProcess.[CampusAllowDomainSelection])
                cboDomain.Enabled = Variables.TELLERAUser.SecurityAccess(TELLERA.Common.Constants.SecurityProcess.[CampusAllowDomainSelection])
                ' Users without CampusAllowDomainSelection access cannot change the domain.
                If Variables.TELLERAUser.SecurityAccess(TELLERA.Common.Constants.SecurityProcess.[CampusAllowDomainSelection]) = False Then
                    AddDisabledControl(CType(cboDomain, Control))
                End If
            End If
            cboTerm.DataSource = List.CampusTerms(cboDomain.SelectedValue, False, True, TELLERA.Common.Globals.Variables.TELLERAUser.Type, TELLERA.Common.Globals.Variables.TELLERAUser.AcademicType)
            ' Uses the user's default term when one exists (-1 means none); a default missing from
            ' this domain's list is caught by the check below and replaced with the first term.
            If TELLERA.Common.Globals.Variables.TELLERAUser.DefaultDomainTermID = -1 Then
                cboTerm.SelectedIndex = 0
            Else
                cboTerm.SelectedValue = TELLERA.Common.Globals.Variables.TELLERAUser.DefaultDomainTermID
            End If
            If cboTerm.CheckValueSelected = TELLERA.Common.Constants.EMSIDNothing Then
                cboTerm.SelectedIndex = 0
            End If
            cboScenario.Enabled = True
            cboScenario.DataSource = List.CampusScenarios(cboTerm.SelectedValue, True)
            Dim drvSelected As DataRowView = DirectCast(cboTerm.SelectedItem, DataRowView)
            If drvSelected IsNot Nothing Then
                If drvSelected("Published") <> 0 Then
                    cboScenario.SelectedValue = 0
                Else
                    cboScenario.SelectedValue = Nz(drvSelected("ScenarioID"), 0)
                End If
                calDateStart.DateSelected = CDate(drvSelected("Start Date"))
                calDateEnd.DateSelected = CDate(drvSelected("EndDate"))
            End If

            ' Removing and re-adding tabOptions moves it to the last tab position; when
            ' ShowOptions was set False it stays removed, and nothing happens if the tab was
            ' absent.
            If tabReportSetup.TabPages.Contains(tabOptions) Then
                tabReportSetup.TabPages.Remove(tabOptions)
                If blnShowOptions Then tabReportSetup.TabPages.Add(tabOptions)
            End If

            tabReportSetup.SelectedTab = tabDateRange
            ' Applies the saved report settings to the form's controls; the domain is copied to
            ' the setup only after this, so it reflects whatever the combo holds at that point.
            TELLERA.Common.BaseObjects.Functions.SetFields(Me, ReportSetup.Settings)
            DirectCast(ReportSetup, ReportSetupCampus).DomainID = CInt(cboDomain.SelectedValue)
            ' Course types are filled here and in SetListBoxes but not on a domain change, since
            ' they carry no DomainID filter.
            FillUnits()
            FillCourseTypes()
            FillCampusBuildings()
            FillCampusRoomTypes()

            chkUseSpecificTimes.Visible = False
            If timTimeframeStart IsNot Nothing Then
                timTimeframeStart.TimeFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime
                timTimeframeEnd.TimeFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime
                ' Unlike the Updated handler, this always sets the end to start plus 14 hours with
                ' no special case; for example, a start of 08:00 gives 22:00.
                If timTimeframeStart.TimeSelected = Date.MinValue Then timTimeframeStart.TimeSelected = TELLERA.Common.Functions.GetTodayOffSet.AddHours(6)
                timTimeframeEnd.TimeSelected = timTimeframeStart.TimeSelected.AddHours(14)
            End If

            SetScenario()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows lblActiveScenario when the chosen scenario equals the term's ScenarioID, with a null
    ''' column counting as 0; for example, a term with a null ScenarioID and scenario 0 selected
    ''' shows the label. With no term selected, the label keeps its last state.
    ''' </summary>
    Private Sub SetScenario()
        Try
            Dim drvSelected As DataRowView = DirectCast(cboTerm.SelectedItem, DataRowView)
            If drvSelected IsNot Nothing Then
                If cboScenario.SelectedValue = Nz(drvSelected("ScenarioID"), 0) Then
                    lblActiveScenario.Visible = True
                Else
                    lblActiveScenario.Visible = False
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The three filtered pickers share one pattern: with domain 5, available rows match "Selected
    ''' = 0 AND DomainID = 5", chosen rows match "Selected &lt;&gt; 0 AND DomainID = 5", and add-all
    ''' skips rows whose Selected is 2. Nothing is bound while the setup, its list or the picker is
    ''' Nothing.
    ''' </summary>
    Private Sub FillUnits()
        If ReportSetup IsNot Nothing AndAlso DirectCast(ReportSetup, ReportSetupCampus).Units IsNot Nothing AndAlso pikUnits IsNot Nothing Then
            pikUnits.FilterAddAll = "Selected <> 2 AND DomainID = " & cboDomain.CheckValueSelected
            pikUnits.FilterAvailable = "Selected = 0 AND DomainID = " & cboDomain.CheckValueSelected
            pikUnits.FilterSelected = "Selected <> 0 AND DomainID = " & cboDomain.CheckValueSelected
            pikUnits.Items = DirectCast(ReportSetup, ReportSetupCampus).Units
        End If
    End Sub

    ''' <summary>
    ''' No filter is set here, so the course-type list is bound as the setup holds it.
    ''' </summary>
    Private Sub FillCourseTypes()
        If ReportSetup IsNot Nothing AndAlso DirectCast(ReportSetup, ReportSetupCampus).CourseTypes IsNot Nothing AndAlso pikCourseTypes IsNot Nothing Then
            pikCourseTypes.Items = DirectCast(ReportSetup, ReportSetupCampus).CourseTypes
        End If
    End Sub
    ''' <summary>
    ''' Same domain filtering as FillUnits, applied to the building list.
    ''' </summary>
    Private Sub FillCampusBuildings()
        If ReportSetup IsNot Nothing AndAlso DirectCast(ReportSetup, ReportSetupCampus).CampusBuildings IsNot Nothing AndAlso pikCampusBuildings IsNot Nothing Then
            pikCampusBuildings.FilterAddAll = "Selected <> 2 AND DomainID = " & cboDomain.CheckValueSelected
            pikCampusBuildings.FilterAvailable = "Selected = 0 AND DomainID = " & cboDomain.CheckValueSelected
            pikCampusBuildings.FilterSelected = "Selected <> 0 AND DomainID = " & cboDomain.CheckValueSelected
            pikCampusBuildings.Items = DirectCast(ReportSetup, ReportSetupCampus).CampusBuildings
        End If
    End Sub
    ''' <summary>
    ''' Same domain filtering as FillUnits, applied to the room-type list.
    ''' </summary>
    Private Sub FillCampusRoomTypes()
        If ReportSetup IsNot Nothing AndAlso DirectCast(ReportSetup, ReportSetupCampus).CampusRoomTypes IsNot Nothing AndAlso pikCampusRoomTypes IsNot Nothing Then
            pikCampusRoomTypes.FilterAddAll = "Selected <> 2 AND DomainID = " & cboDomain.CheckValueSelected
            pikCampusRoomTypes.FilterAvailable = "Selected = 0 AND DomainID = " & cboDomain.CheckValueSelected
            pikCampusRoomTypes.FilterSelected = "Selected <> 0 AND DomainID = " & cboDomain.CheckValueSelected
            pikCampusRoomTypes.Items = DirectCast(ReportSetup, ReportSetupCampus).CampusRoomTypes
        End If
    End Sub

    ''' <summary>
    ''' Runs the base refresh first, then rebinds all four pickers so their filters use the current
    ''' domain.
    ''' </summary>
    Protected Overrides Sub SetListBoxes()
        MyBase.SetListBoxes()
        FillUnits()
        FillCourseTypes()
        FillCampusBuildings()
        FillCampusRoomTypes()
    End Sub


    ''' <summary>
    ''' Collects every failure instead of stopping at the first, shows them once, and returns True
    ''' only when objError ends up empty, so errors already in it or added by ValidateBaseFields
    ''' also fail. An exception goes to ErrorHandler and yields False; SelectField runs in every
    ''' case.
    ''' </summary>
    Protected Overrides Function ValidateFields(ByRef objError As TELLERA.Common.Globals.ErrorList) As Boolean
        Dim blnValid As Boolean
        Dim blnFirstError As Boolean
        Try
            If cboDomain.CheckValueSelected = TELLERA.Common.Constants.EMSIDNothing Then
                objError.Add(Variables.TELLERASettings.DomainTitleSingular & " is required.")
                SetSelectedField(tabDateRange, CType(cboDomain, Control))
            End If
            ' The scenario is required only while its combo is visible.
            If cboScenario.Visible AndAlso cboScenario.CheckValueSelected = TELLERA.Common.Constants.EMSIDNothing Then
                objError.Add("Scenario is required.")
                SetSelectedField(tabDateRange, CType(cboScenario, Control))
            End If
            ValidateBaseFields(objError)
            ' Each picker is checked only if its tab is still in the tab control, and it fails
            ' when its Items count is zero.
            If tabReportSetup.TabPages.Contains(tabUnits) AndAlso pikUnits.Items.Count = 0 Then
                objError.Add("No " & Variables.TELLERASettings.AcademicUnitTitlePlural & " have been selected.")
                SetSelectedField(tabUnits, CType(pikUnits, Control))
            End If
            If tabReportSetup.TabPages.Contains(tabCourseTypes) AndAlso pikCourseTypes.Items.Count = 0 Then
                objError.Add("No Course Types have been selected.")
                SetSelectedField(tabCourseTypes, CType(pikCourseTypes, Control))
            End If
            If tabReportSetup.TabPages.Contains(tabCampusBuildings) AndAlso pikCampusBuildings.Items.Count = 0 Then
                objError.Add("No " & Variables.TELLERASettings.BuildingTitlePlural & " have been selected.")
                SetSelectedField(tabCampusBuildings, CType(pikCampusBuildings, Control))
            End If
            If tabReportSetup.TabPages.Contains(tabCampusRoomTypes) AndAlso pikCampusRoomTypes.Items.Count = 0 Then
                objError.Add("No " & Variables.TELLERASettings.RoomTitleSingular & " Types have been selected.")
                SetSelectedField(tabCampusRoomTypes, CType(pikCampusRoomTypes, Control))
            End If

            If timTimeframeStart.TimeSelected = Date.MinValue Then
                objError.Add("Timeframe Start is required.")
                SetSelectedField(tabDateRange, CType(timTimeframeStart, Control))
                blnFirstError = True
            End If
            If timTimeframeEnd.TimeSelected = Date.MinValue Then
                objError.Add("Timeframe End is required.")
                SetSelectedField(tabDateRange, CType(timTimeframeEnd, Control))
                blnFirstError = True
            End If

            If timStart.TimeSelected = Date.MinValue Then
                objError.Add("Starting Time is required.")
                SetSelectedField(tabDateRange, CType(timStart, Control))
                blnFirstError = True
            End If
            ' When the end is before the start, the timeframe is treated as wrapping: a time fails
            ' only if it lies strictly between end and start. For example, with 22:00 to 06:00 on
            ' the same date, 12:00 fails while 23:00 or 05:00 passes. Otherwise a time must lie
            ' from start to end inclusive.
            If timTimeframeStart.TimeSelected <> Date.MinValue Then
                If timTimeframeEnd.TimeSelected < timTimeframeStart.TimeSelected Then
                    If timStart.TimeSelected < timTimeframeStart.TimeSelected AndAlso timStart.TimeSelected > timTimeframeEnd.TimeSelected Then
                        objError.Add("Starting Time must be within Timeframe.")
                        SetSelectedField(tabDateRange, CType(timStart, Control))
                        blnFirstError = True
                    End If
                    If timEnd.TimeSelected < timTimeframeStart.TimeSelected AndAlso timEnd.TimeSelected > timTimeframeEnd.TimeSelected Then
                        objError.Add("Ending Time must be within Timeframe.")
                        SetSelectedField(tabDateRange, CType(timEnd, Control))
                        blnFirstError = True
                    End If
                Else
                    If timStart.TimeSelected < timTimeframeStart.TimeSelected OrElse timStart.TimeSelected > timTimeframeEnd.TimeSelected Then
                        objError.Add("Starting Time must be within Timeframe.")
                        SetSelectedField(tabDateRange, CType(timStart, Control))
                        blnFirstError = True
                    End If
                    If timEnd.TimeSelected < timTimeframeStart.TimeSelected OrElse timEnd.TimeSelected > timTimeframeEnd.TimeSelected Then
                        objError.Add("Ending Time must be within Timeframe.")
                        SetSelectedField(tabDateRange, CType(timEnd, Control))
                        blnFirstError = True
                    End If
                End If
            End If

            ' Runs after the range checks and moves focus to timEnd only if no earlier time error
            ' has set blnFirstError.
            If timEnd.TimeSelected = Date.MinValue Then
                objError.Add("Ending Time is required.")
                If blnFirstError = False Then
                    SetSelectedField(tabDateRange, CType(timEnd, Control))
                    blnFirstError = True
                End If
            End If

            ' At least one weekday box must be ticked; the error points at chkMonday on
            ' tabOptions.
            If Not chkSunday.Checked AndAlso Not chkMonday.Checked AndAlso Not chkTuesday.Checked AndAlso Not chkWednesday.Checked AndAlso Not chkThursday.Checked AndAlso Not chkFriday.Checked AndAlso Not chkSaturday.Checked Then
                objError.Add("Day Of Week is required.")
                SetSelectedField(tabOptions, CType(chkMonday, Control))
                blnFirstError = True
            End If

            ' Show displays all the gathered messages together, and blnValid stays False.
            If objError.ErrorsExist Then
                objError.Show()
            Else
                blnValid = True
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            SelectField()
        End Try

        Return blnValid
    End Function

#End Region

End Class
