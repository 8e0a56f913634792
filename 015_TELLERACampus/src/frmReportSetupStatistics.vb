' Builds the setup dialog for campus statistics reports, where the user picks a domain, term,
' scenario, picker lists and options before the base form runs the report. On Load, FillForm
' chooses the domain and term from the user's defaults and security rights, loads the scenarios
' for that term, applies the saved settings, then fills each picker from the shared
' ReportSetupCampus. Changing the domain clears and refills the pickers for that domain and
' reloads the terms. Changing the term reloads only the scenarios and dates. Both paths end in
' SetScenario. The Use* properties show or hide controls, and ValidateFields reads that visibility
' and the tabs that remain to decide which checks apply.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects

Imports TELLERA.Common.Globals

Public Class frmReportSetupStatistics
    Inherits ReportSetupForm
    Public Enum ShowChangesMode
        All
        SinceLastSync
    End Enum

    ''' <summary>
    ''' InitializeComponent must run before AddUnlockControl so that the term and scenario combos
    ''' exist when they are registered with the base form.
    ''' </summary>
    Public Sub New(objReportSetup As ReportSetupCampus)
        MyBase.New(objReportSetup)
        InitializeComponent()
        AddUnlockControl(cboTerm)
        AddUnlockControl(cboScenario)
    End Sub

    ''' <summary>
    ''' Visibility set here drives two other methods: ValidateFields requires a scenario only while
    ''' the combo is visible, and SetScenario never shows the active-scenario label for a hidden
    ''' combo.
    ''' </summary>
    Public WriteOnly Property UseScenario As Boolean
        Set(value As Boolean)
            lblScenario.Visible = value
            cboScenario.Visible = value
        End Set
    End Property
    ''' <summary>
    ''' Defaults to True. ValidateFields also reads it, so setting UseHoursPerDay to False hides the
    ''' controls and also skips the hours-within-start/end check.
    ''' </summary>
    Dim blnUseHoursPerDay As Boolean = True
    Public Property UseHoursPerDay As Boolean
        Get
            Return blnUseHoursPerDay
        End Get
        Set(value As Boolean)
            blnUseHoursPerDay = value
            lblHoursPerDay.Visible = value
            numHoursPerDay.Visible = value
            lblHoursPerWeek.Visible = value
        End Set
    End Property
    Public WriteOnly Property UseTimeGapMinutes As Boolean
        Set(value As Boolean)
            lblTimeGapMinutes.Visible = value
            numTimeGapMinutes.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' When True, the box is checked and then disabled so the user cannot uncheck it. Setting False
    ''' later clears the check but does not enable the box again.
    ''' </summary>
    Public WriteOnly Property RequireSpecificTimes As Boolean
        Set(value As Boolean)
            chkUseSpecificTimes.Checked = value
            If value Then chkUseSpecificTimes.Enabled = False
        End Set
    End Property
    Public WriteOnly Property UseDisplayPieChart As Boolean
        Set(value As Boolean)
            chkDisplayChart.Visible = value
        End Set
    End Property
    Public WriteOnly Property UseIncludeUnassigned As Boolean
        Set(value As Boolean)
            chkIncludeUnassigned.Visible = value
        End Set
    End Property
    Public WriteOnly Property UseIncludeAllActiveScenarios As Boolean
        Set(value As Boolean)
            chkIncludeAllActiveScenarios.Visible = value
        End Set
    End Property
    ''' <summary>
    ''' Read only in FillForm, so it must be set before Load. When False, the terms tab is removed,
    ''' and ValidateFields then skips the term check because that check looks for the tab.
    ''' </summary>
    Private _UseTerms As Boolean
    Public Property UseTerms As Boolean
        Get
            Return _UseTerms
        End Get
        Set(value As Boolean)
            _UseTerms = value
        End Set
    End Property
    ''' <summary>
    ''' Declared without a type, so the value arrives as Object and is converted when it is assigned
    ''' to Visible.
    ''' </summary>
    Public WriteOnly Property UseTerm
        Set(value)
            cboTerm.Visible = value
            lblTerm.Visible = value
        End Set
    End Property
    Public WriteOnly Property UsePrimeTime As Boolean
        Set(value As Boolean)
            pnlPrimeTime.Visible = value
        End Set
    End Property
    Public WriteOnly Property UseInactiveCampusRooms As Boolean
        Set(value As Boolean)
            chkIncludeInactiveCampusRooms.Visible = value
        End Set
    End Property
    Private Sub frmReportSetupStatistics_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

    ''' <summary>
    ''' Runs on commit and on validation. It falls back to the first domain when none matches, and
    ''' it records a default domain only while the user has none (0). The pickers are cleared here
    ''' because their items are filtered by the old DomainID.
    ''' </summary>
    Private Sub cboDomain_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cboDomain.SelectedValueValidated, cboDomain.SelectionChangeCommitted
        Try
            If cboDomain.CheckValueSelected = Constants.EMSIDNothing Then cboDomain.SelectedIndex = 0
            If TELLERAUser.DefaultDomainID = 0 Then
                TELLERAUser.DefaultDomainID = cboDomain.SelectedValue
            End If
            DirectCast(ReportSetup, ReportSetupCampus).DomainID = cboDomain.SelectedValue
            pikUnits.MoveItems(Constants.ListAction.RemoveAll)
            pikCampusBuildings.MoveItems(Constants.ListAction.RemoveAll)
            pikCampusRoomTypes.MoveItems(Constants.ListAction.RemoveAll)

            ' Keeps the term text so that a same-named term in the new domain stays selected. For
            ' example, if "Fall" exists in both domains it stays chosen. Otherwise
            ' CheckValueSelected finds no match and the first term is used.
            Dim objTerm = cboTerm.Text

            cboTerm.DataSource = List.CampusTerms(CInt(cboDomain.SelectedValue), False, True, TELLERAUser.Type, TELLERAUser.AcademicType)
            cboTerm.Text = objTerm
            If cboTerm.CheckValueSelected = Constants.EMSIDNothing Then cboTerm.SelectedIndex = 0

            cboScenario.Enabled = True
            cboScenario.DataSource = List.CampusScenarios(CInt(cboTerm.SelectedValue), True)

            ' For a published term (Published not 0), the scenario is forced to 0 and the combo is
            ' locked. Otherwise the term's ScenarioID is used, or 0 when it is null. The date
            ' range is copied from the term's "Start Date" and "EndDate" columns.
            Dim dr As DataRowView = CType(cboTerm.SelectedItem, DataRowView)
            If dr IsNot Nothing Then
                If dr.Item("Published") <> 0 Then
                    cboScenario.SelectedValue = 0
                Else
                    cboScenario.SelectedValue = Nz(dr.Item("ScenarioID"), 0)
                End If
                calDateStart.DateSelected = dr.Item("Start Date")
                calDateEnd.DateSelected = dr.Item("EndDate")
                If dr.Item("Published") <> 0 Then cboScenario.Enabled = False
            End If


            ' The pickers are refilled after DomainID changed so that their filters use the new
            ' domain. SetScenario comes last because it compares the final scenario with the
            ' term's.
            FillUnits()
            FillCampusBuildings()
            FillCampusRoomTypes()
            SetScenario()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Same term logic as the domain handler but without touching DomainID or the pickers. A
    ''' default term is stored only while DefaultDomainTermID is still -1.
    ''' </summary>
    Private Sub cboTerm_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cboTerm.SelectionChangeCommitted, cboTerm.SelectedValueValidated
        Try
            If cboTerm.CheckValueSelected = Constants.EMSIDNothing Then cboTerm.SelectedIndex = 0
            If TELLERAUser.DefaultDomainTermID = -1 Then
                TELLERAUser.DefaultDomainTermID = CInt(cboTerm.SelectedValue)
            End If
            cboScenario.Enabled = True
            cboScenario.DataSource = List.CampusScenarios(CInt(cboTerm.SelectedValue), True)

            Dim dr As DataRowView = CType(cboTerm.SelectedItem, DataRowView)
            If dr IsNot Nothing Then
                If dr.Item("Published") <> 0 Then
                    cboScenario.SelectedValue = 0
                Else
                    cboScenario.SelectedValue = Nz(dr.Item("ScenarioID"), 0)
                End If

                calDateStart.DateSelected = dr.Item("Start Date")
                calDateEnd.DateSelected = dr.Item("EndDate")

                If dr.Item("Published") <> 0 Then cboScenario.Enabled = False
            End If
            SetScenario()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub cboScenario_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cboScenario.SelectionChangeCommitted, cboScenario.SelectedValueValidated
        SetScenario()
    End Sub
    ''' <summary>
    ''' One handler for the hours-per-day value and all seven day boxes, so the per-week label
    ''' follows every change.
    ''' </summary>
    Private Sub chkSunday_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles numHoursPerDay.ValueValidated, chkWednesday.CheckedChanged, chkTuesday.CheckedChanged, chkThursday.CheckedChanged, chkSunday.CheckedChanged, chkSaturday.CheckedChanged, chkMonday.CheckedChanged, chkFriday.CheckedChanged
        SetHoursPerWeek()
    End Sub
    Private Sub rdoPrimeTimeTemplate_CheckedChanged(sender As Object, e As EventArgs) Handles rdoPrimeTimeTimes.CheckedChanged, rdoPrimeTimeTemplate.CheckedChanged
        SetPrimeTime()
    End Sub
    ''' <summary>
    ''' Order matters here. The domain is picked before the terms for it are loaded, the term before
    ''' its scenarios, and the saved settings are applied before the pickers are filled.
    ''' </summary>
    Private Sub FillForm()
        Try

            ' Disables mnuOptions before the rest of the form is filled.
            mnuOptions.Enabled = False

            lblDomain.Text = TELLERASettings.DomainTitleSingular & ":"
            tabUnits.Text = TELLERASettings.AcademicUnitTitlePlural
            tabCampusBuildings.Text = TELLERASettings.BuildingTitlePlural
            tabCampusRoomTypes.Text = TELLERASettings.RoomTitleSingular & " Types"

            chkIncludeAllActiveScenarios.Text = "Include All Active Scenarios in other " & TELLERASettings.DomainTitlePlural & ":"
            chkIncludeInactiveCampusRooms.Text = "Include Inactive " & TELLERASettings.RoomTitlePlural & ":"
            timPrimeTimeStartTime.TimeFormat = TELLERAUser.FormatTime
            timPrimeTimeEndTime.TimeFormat = TELLERAUser.FormatTime

            cboDomain.DataSource = List.CampusDomains(False)

            ' Students start from their saved DefaultDomainID, or the first domain when it is 0.
            ' Every other user type starts from its own DomainID.
            If TELLERAUser.Type = Constants.UserType.Student Then
                If TELLERAUser.DefaultDomainID = 0 Then
                    cboDomain.SelectedIndex = 0
                Else
                    cboDomain.SelectedValue = TELLERAUser.DefaultDomainID
                End If
            Else
                cboDomain.SelectedValue = TELLERAUser.DomainID
            End If
            ' Non-students may change the domain only with LimitedChangeAdvancedOptions. Without
            ' it, the combo is disabled and also registered through AddDisabledControl.
            If TELLERAUser.Type <> Constants.UserType.Student Then
                lblDomain.Enabled = TELLERAUser.SecurityAccess(Constants.SecurityProcess.LimitedChangeAdvancedOptions)
                cboDomain.Enabled = TELLERAUser.SecurityAccess(Constants.SecurityProcess.LimitedChangeAdvancedOptions)
                If TELLERAUser.SecurityAccess(Constants.SecurityProcess.LimitedChangeAdvancedOptions) = False Then AddDisabledControl(Me.cboDomain)
            End If

            cboTerm.DataSource = List.CampusTerms(CInt(cboDomain.SelectedValue), False, True, TELLERAUser.Type, TELLERAUser.AcademicType)
            ' A DefaultDomainTermID of -1 means no saved term, so the first term is taken. A saved
            ' ID missing from this list is caught by the next check.
            If TELLERAUser.DefaultDomainTermID = -1 Then
                cboTerm.SelectedIndex = 0
            Else
                cboTerm.SelectedValue = TELLERAUser.DefaultDomainTermID
            End If
            If cboTerm.CheckValueSelected = Constants.EMSIDNothing Then cboTerm.SelectedIndex = 0

            cboScenario.Enabled = True
            cboScenario.DataSource = List.CampusScenarios(CInt(cboTerm.SelectedValue), True)

            Dim drView As DataRowView = CType(cboTerm.SelectedItem, DataRowView)
            If drView IsNot Nothing Then
                If drView.Item("Published") <> 0 Then
                    cboScenario.SelectedValue = 0
                Else
                    cboScenario.SelectedValue = Nz(drView.Item("ScenarioID"), 0)
                End If

                calDateStart.DateSelected = drView.Item("Start Date")
                calDateEnd.DateSelected = drView.Item("EndDate")

                If drView.Item("Published") <> 0 Then cboScenario.Enabled = False
            End If

            ' Removing the options tab and adding it back moves it to the end of the tab strip.
            If tabReportSetup.TabPages.Contains(tabOptions) Then
                tabReportSetup.TabPages.Remove(Me.tabOptions)
                tabReportSetup.TabPages.Add(Me.tabOptions)
            End If
            If Not UseTerms Then tabReportSetup.TabPages.Remove(tabCampusTerms)

            tabReportSetup.SelectedTab = tabDateRange

            ' Saved settings are applied after the defaults so that they override them. DomainID
            ' is then read back from the combo, which SetFields may have changed, before the
            ' pickers use it.
            BaseObjects.Functions.SetFields(Me, ReportSetup.Settings)

            DirectCast(ReportSetup, ReportSetupCampus).DomainID = cboDomain.SelectedValue
            FillTerms()
            FillUnits()
            FillCourseTypes()
            FillCampusBuildings()
            FillCampusRoomTypes()
            SetScenario()
            SetHoursPerWeek()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Shows the active-scenario label only when the chosen scenario equals the term's ScenarioID
    ''' (null counts as 0) and the combo is visible. For example, with term ScenarioID 5 and combo
    ''' 5, the label shows. For a published term the combo is forced to 0, so the label shows only
    ''' if the term's ScenarioID is null or 0.
    ''' </summary>
    Private Sub SetScenario()
        Try
            Dim dr As DataRowView = CType(cboTerm.SelectedItem, DataRowView)
            If dr IsNot Nothing Then
                If cboScenario.SelectedValue = Nz(dr.Item("ScenarioID"), 0) Then
                    lblActiveScenario.Visible = cboScenario.Visible
                Else
                    lblActiveScenario.Visible = False
                End If
            Else
                lblActiveScenario.Visible = False
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Each Fill method does nothing when the setup, its collection or the picker is Nothing. The
    ''' picker then keeps whatever items it already had.
    ''' </summary>
    Private Sub FillCourseTypes()
        If ReportSetup IsNot Nothing AndAlso DirectCast(ReportSetup, ReportSetupCampus).CourseTypes IsNot Nothing AndAlso pikCourseTypes IsNot Nothing Then
            pikCourseTypes.Items = DirectCast(ReportSetup, ReportSetupCampus).CourseTypes
        End If
    End Sub
    Private Sub FillTerms()
        If ReportSetup IsNot Nothing AndAlso DirectCast(ReportSetup, ReportSetupCampus).Terms IsNot Nothing AndAlso pikTerms IsNot Nothing Then
            pikTerms.Items = DirectCast(ReportSetup, ReportSetupCampus).Terms
        End If
    End Sub
    Private Sub FillUnits()
        If ReportSetup IsNot Nothing AndAlso DirectCast(ReportSetup, ReportSetupCampus).Units IsNot Nothing AndAlso pikUnits IsNot Nothing Then
            ' The three filters differ only in Selected: "add all" skips rows with Selected = 2,
            ' the available list shows rows with 0, and the selected list shows any nonzero value.
            ' Each is limited to the current domain, so domain 3 gives "Selected = 0 AND DomainID
            ' = 3".
            pikUnits.FilterAddAll = "Selected <> 2 AND DomainID = " & cboDomain.CheckValueSelected
            pikUnits.FilterAvailable = "Selected = 0 AND DomainID = " & cboDomain.CheckValueSelected
            pikUnits.FilterSelected = "Selected <> 0 AND DomainID = " & cboDomain.CheckValueSelected
            pikUnits.Items = DirectCast(ReportSetup, ReportSetupCampus).Units
        End If
    End Sub
    Private Sub FillCampusBuildings()
        If ReportSetup IsNot Nothing AndAlso DirectCast(ReportSetup, ReportSetupCampus).CampusBuildings IsNot Nothing AndAlso pikCampusBuildings IsNot Nothing Then
            pikCampusBuildings.FilterAddAll = "Selected <> 2 AND DomainID = " & cboDomain.CheckValueSelected
            pikCampusBuildings.FilterAvailable = "Selected = 0 AND DomainID = " & cboDomain.CheckValueSelected
            pikCampusBuildings.FilterSelected = "Selected <> 0 AND DomainID = " & cboDomain.CheckValueSelected
            pikCampusBuildings.Items = DirectCast(ReportSetup, ReportSetupCampus).CampusBuildings
        End If
    End Sub
    Private Sub FillCampusRoomTypes()
        If ReportSetup IsNot Nothing AndAlso DirectCast(ReportSetup, ReportSetupCampus).CampusRoomTypes IsNot Nothing AndAlso pikCampusRoomTypes IsNot Nothing Then
            pikCampusRoomTypes.FilterAddAll = "Selected <> 2 AND DomainID = " & cboDomain.CheckValueSelected
            pikCampusRoomTypes.FilterAvailable = "Selected = 0 AND DomainID = " & cboDomain.CheckValueSelected
            pikCampusRoomTypes.FilterSelected = "Selected <> 0 AND DomainID = " & cboDomain.CheckValueSelected
            pikCampusRoomTypes.Items = DirectCast(ReportSetup, ReportSetupCampus).CampusRoomTypes
        End If
    End Sub
    ''' <summary>
    ''' Runs the base listbox setup first, then reloads every picker from the current
    ''' ReportSetupCampus.
    ''' </summary>
    Protected Overrides Sub SetListBoxes()
        MyBase.SetListBoxes()

        FillTerms()
        FillUnits()
        FillCourseTypes()
        FillCampusBuildings()
        FillCampusRoomTypes()
    End Sub
    ''' <summary>
    ''' Collects every error instead of stopping at the first one. It returns True only when the
    ''' list is empty. On errors or an exception, the function ends without Return and yields False.
    ''' SelectField always runs in Finally.
    ''' </summary>
    Protected Overrides Function ValidateFields(ByRef objError As ErrorList) As Boolean
        Try

            If cboDomain.CheckValueSelected = Constants.EMSIDNothing Then
                objError.Add(TELLERASettings.DomainTitleSingular & " is required.")
                SetSelectedField(Me.tabDateRange, cboDomain)
            End If
            ' The scenario is required only while its combo is visible.
            If cboScenario.Visible AndAlso cboScenario.CheckValueSelected = Constants.EMSIDNothing Then
                objError.Add("Scenario is required.")
                SetSelectedField(Me.tabDateRange, cboScenario)
            End If

            ValidateBaseFields(objError)

            'make sure at least one term is selected
            If tabReportSetup.TabPages.Contains(tabCampusTerms) AndAlso pikTerms.Items.Count = 0 Then
                objError.Add("No Terms have been selected.")
                SetSelectedField(Me.tabCampusTerms, pikTerms)
            End If

            'make sure at least one unit is selected
            If tabReportSetup.TabPages.Contains(tabUnits) AndAlso pikUnits.Items.Count = 0 Then
                objError.Add("No " & TELLERASettings.AcademicUnitTitlePlural & " have been selected.")
                SetSelectedField(Me.tabUnits, pikUnits)
            End If

            'make sure at least one course type is selected
            If tabReportSetup.TabPages.Contains(tabCourseTypes) AndAlso pikCourseTypes.Items.Count = 0 Then
                objError.Add("No Course Types have been selected.")
                SetSelectedField(Me.tabCourseTypes, pikCourseTypes)
            End If

            'make sure at least one campus building is selected
            If tabReportSetup.TabPages.Contains(tabCampusBuildings) AndAlso pikCampusBuildings.Items.Count = 0 Then
                objError.Add("No " & TELLERASettings.BuildingTitlePlural & " have been selected.")
                SetSelectedField(Me.tabCampusBuildings, pikCampusBuildings)
            End If

            'make sure at least one campus room type is selected
            If tabReportSetup.TabPages.Contains(tabCampusRoomTypes) AndAlso pikCampusRoomTypes.Items.Count = 0 Then
                objError.Add("No " & TELLERASettings.RoomTitleSingular & " Types have been selected.")
                SetSelectedField(Me.tabCampusRoomTypes, pikCampusRoomTypes)
            End If

            'if hours per day are used, make sure the timeperiod per day is greater than or equal to hours per day
            If blnUseHoursPerDay AndAlso chkUseSpecificTimes.Checked AndAlso timStartingTime.TimeSelected <> Nothing AndAlso timStartingTime.TimeSelected <> #1/2/1900# AndAlso _
            timEndingTime.TimeSelected <> Nothing AndAlso timEndingTime.TimeSelected <> #1/2/1900# Then
                If DateDiff(DateInterval.Minute, timStartingTime.TimeSelected, timEndingTime.TimeSelected) < (numHoursPerDay.Value * 60) Then
                    objError.Add("Hours Per Day must be within Start/End time range.")
                    SetSelectedField(Me.tabOptions, numHoursPerDay)
                End If
            End If

            ' Shows all collected errors at once. The caller receives False in that case.
            If objError.ErrorsExist Then
                objError.Show()
            Else
                Return True
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            SelectField()
        End Try
    End Function
    ''' <summary>
    ''' The custom prime-time panel is enabled only while the times option is chosen. If its start
    ''' time is unset, both times are reset to 10:00 AM–2:00 PM, overwriting any end time already
    ''' set.
    ''' </summary>
    Private Sub SetPrimeTime()
        Try
            pnlPrimeTimeTimes.Enabled = rdoPrimeTimeTimes.Checked
            If rdoPrimeTimeTimes.Checked Then
                If timPrimeTimeStartTime.TimeSelected = Nothing OrElse timPrimeTimeStartTime.TimeSelected = #1/2/1900# Then
                    timPrimeTimeStartTime.TimeSelected = #1/1/1900 10:00:00 AM#
                    timPrimeTimeEndTime.TimeSelected = #1/1/1900 2:00:00 PM#
                End If
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Counts the checked days and multiplies them by hours per day. For example, Monday to Friday
    ''' at 8 hours gives "(40 hours per week)", and no checked days gives 0.
    ''' </summary>
    Private Sub SetHoursPerWeek()
        Try
            Dim intDaysPerWeek As Integer
            If chkSunday.Checked Then intDaysPerWeek += 1
            If chkMonday.Checked Then intDaysPerWeek += 1
            If chkTuesday.Checked Then intDaysPerWeek += 1
            If chkWednesday.Checked Then intDaysPerWeek += 1
            If chkThursday.Checked Then intDaysPerWeek += 1
            If chkFriday.Checked Then intDaysPerWeek += 1
            If chkSaturday.Checked Then intDaysPerWeek += 1

            lblHoursPerWeek.Text = "(" & intDaysPerWeek * numHoursPerDay.Value & " hours per week)"

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
End Class
