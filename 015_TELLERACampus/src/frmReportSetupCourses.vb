' Drives the setup form for campus course reports, where the user picks a domain, a term and a
' scenario and then narrows the report with picker lists and option panels. The host sets the
' write-only Use and Show properties before showing the form, because Load runs FillForm once to
' bind the combos and rebuild the tabs from those flags. After that, selections cascade: a domain
' change refills terms, scenarios and the domain-filtered pickers, a term change refills
' scenarios, and a scenario change only refreshes the active-scenario label. All list data and the
' chosen DomainID live on the shared ReportSetup object, cast to ReportSetupCampus.
#Region " Imports "

Imports TELLERA.Common.Constants
Imports TELLERA.Common.BaseObjects.Functions
Imports TELLERA.Common.Globals

#End Region

Public Class frmReportSetupCourses
    Inherits TELLERA.Common.BaseObjects.ReportSetupForm

#Region " Friend Modular Variables "

    ''' <summary>
    ''' These flags are read only when FillForm rebuilds the tabs, so setting them after Load has no
    ''' effect on the tabs; blnShowSISScenario is passed to CampusScenarios on every scenario
    ''' reload.
    ''' </summary>
    Private blnShowOptions As Boolean = True
    Private blnUseUnits As Boolean = True
    Private blnUseCampusBuildings As Boolean = True
    Private blnUseCampusRoomTypes As Boolean = True
    Private blnUseCourseTypes As Boolean = True
    Private blnShowSISScenario As Boolean = True

#End Region

#Region " Friend Enumerations "

    ''' <summary>
    ''' ShowChangesData stores these values as the combo IDs, and EnableStates compares the selected
    ''' value with 1, which is SinceLastSync.
    ''' </summary>
    Public Enum ShowChangesMode
        All = 0
        SinceLastSync = 1
    End Enum

#End Region

#Region " Friend Properties "

    ''' <summary>
    ''' Unlike the flag properties further down, each panel property changes visibility at once and
    ''' has no getter.
    ''' </summary>
    Public WriteOnly Property UseShowCourseDates() As Boolean
        Set(ByVal Value As Boolean)
            pnlShowCourseDates.Visible = Value
        End Set
    End Property

    Public WriteOnly Property UseShowAllChanges() As Boolean
        Set(ByVal Value As Boolean)
            pnlShowChanges.Visible = Value
        End Set
    End Property

    Public WriteOnly Property UseShowAllCourses() As Boolean
        Set(ByVal Value As Boolean)
            pnlShowAllCourses.Visible = Value
        End Set
    End Property

    Public WriteOnly Property UsePageBreaks() As Boolean
        Set(ByVal Value As Boolean)
            pnlUsePageBreaks.Visible = Value
        End Set
    End Property

    Public WriteOnly Property UseShowAllDatesInConflict() As Boolean
        Set(ByVal Value As Boolean)
            pnlShowAllDatesInConflict.Visible = Value
        End Set
    End Property

    Public WriteOnly Property UseShowUnassignedRooms() As Boolean
        Set(ByVal Value As Boolean)
            pnlShowUnassignedRooms.Visible = Value
        End Set
    End Property

    Public WriteOnly Property UseShowUDFs() As Boolean
        Set(ByVal Value As Boolean)
            pnlShowUDFs.Visible = Value
        End Set
    End Property

    Public WriteOnly Property UseShowNotes() As Boolean
        Set(ByVal Value As Boolean)
            pnlShowNotes.Visible = Value
        End Set
    End Property

    ''' <summary>
    ''' This and UseShowFinalExamOptions both drive pnlShowFinalExam, so whichever is set last
    ''' decides that panel's visibility.
    ''' </summary>
    Public WriteOnly Property UseShowFEDifferentRooms() As Boolean
        Set(ByVal Value As Boolean)
            pnlShowFinalExam.Visible = Value
        End Set
    End Property

    Public WriteOnly Property UseShowFinalExamOptions() As Boolean
        Set(ByVal Value As Boolean)
            pnlShowFinalExam.Visible = Value
        End Set
    End Property

    Public WriteOnly Property UseShowFinalExamNotRequired() As Boolean
        Set(ByVal Value As Boolean)
            pnlShowFENotRequired.Visible = Value
        End Set
    End Property

    Public WriteOnly Property UseShowSpecialExams() As Boolean
        Set(ByVal Value As Boolean)
            pnlShowFESpecialExams.Visible = Value
        End Set
    End Property

    Public WriteOnly Property UseShowAvailability() As Boolean
        Set(ByVal Value As Boolean)
            pnlAvailability.Visible = Value
        End Set
    End Property

    Public WriteOnly Property UseDomainActiveScenarios() As Boolean
        Set(ByVal Value As Boolean)
            pnlDomainActiveScenarios.Visible = Value
        End Set
    End Property

    Public WriteOnly Property UseExcludeFinalExams() As Boolean
        Set(ByVal Value As Boolean)
            pnlExcludeFinalExams.Visible = Value
        End Set
    End Property

    ''' <summary>
    ''' ValidateFields requires a scenario only while cboScenario is visible, and SetScenario copies
    ''' its visibility to lblActiveScenario, so hiding it removes both the requirement and the
    ''' label.
    ''' </summary>
    Public WriteOnly Property UseScenario() As Boolean
        Set(ByVal Value As Boolean)
            lblScenario.Visible = Value
            cboScenario.Visible = Value
        End Set
    End Property

    ''' <summary>
    ''' These setters only store flags; the tabs they govern are added or left out when FillForm
    ''' runs at Load.
    ''' </summary>
    Public WriteOnly Property ShowOptions() As Boolean
        Set(ByVal Value As Boolean)
            blnShowOptions = Value
        End Set
    End Property

    Public WriteOnly Property UseUnits() As Boolean
        Set(ByVal Value As Boolean)
            blnUseUnits = Value
        End Set
    End Property

    Public WriteOnly Property UseCourseTypes() As Boolean
        Set(ByVal Value As Boolean)
            blnUseCourseTypes = Value
        End Set
    End Property

    Public WriteOnly Property UseCampusBuildings() As Boolean
        Set(ByVal Value As Boolean)
            blnUseCampusBuildings = Value
        End Set
    End Property

    Public WriteOnly Property UseCampusRoomTypes() As Boolean
        Set(ByVal Value As Boolean)
            blnUseCampusRoomTypes = Value
        End Set
    End Property

    Public WriteOnly Property ShowSISScenario() As Boolean
        Set(ByVal Value As Boolean)
            blnShowSISScenario = Value
        End Set
    End Property

#End Region

#Region " Friend Subroutines "

    ''' <summary>
    ''' The caller's ReportSetupCampus becomes the base ReportSetup that every fill, cast and
    ''' validation in this form reads.
    ''' </summary>
    Public Sub New(ByVal objReportSetup As ReportSetupCampus)

        MyBase.New(objReportSetup)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        'Add controls that gets unlocked.
        AddUnlockControl(cboTerm)
        AddUnlockControl(cboScenario)

    End Sub

#End Region

#Region " Private Event Handlers "

    Private Sub frmReportSetupCourses_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Fill form
        FillForm()

    End Sub

    ''' <summary>
    ''' Handles both a committed pick and a validated typed value, so it runs the full refresh
    ''' however the domain changes.
    ''' </summary>
    Private Sub cboDomain_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDomain.SelectionChangeCommitted, cboDomain.SelectedValueValidated

        Dim strCurrentValue As String

        Try

            'Test for Dummy record
            If cboDomain.CheckValueSelected = Constants.EMSIDNothing Then cboDomain.SelectedIndex = 0

            'If there is no primary domain, use the selected domain.
            If TELLERAUser.DefaultDomainID = 0 Then
                ' The first domain committed while no default exists becomes the session default
                ' that FillForm uses next time.
                TELLERAUser.DefaultDomainID = CInt(cboDomain.SelectedValue)
            End If

            'Set the report setup domain id.
            DirectCast(ReportSetup, ReportSetupCampus).DomainID = CInt(cboDomain.SelectedValue)

            'Clear any selected items that do not belong to the selected domain.
            pikUnits.MoveItems(ListAction.RemoveAll)
            ' Course types are not cleared here because their picker carries no DomainID filter.
            pikCampusBuildings.MoveItems(ListAction.RemoveAll)
            pikCampusRoomTypes.MoveItems(ListAction.RemoveAll)

            'Fill dataset with new terms.
            strCurrentValue = cboTerm.Text
            ' The previous term text is reapplied after rebinding, so a term with the same text in
            ' the new domain stays selected; otherwise the dummy check below falls back to the
            ' first row.
            cboTerm.DataSource = TELLERA.Common.List.CampusTerms(CInt(cboDomain.SelectedValue), False, _
            True, TELLERAUser.Type, TELLERAUser.AcademicType)
            cboTerm.Text = strCurrentValue

            'Test for Dummy record
            If cboTerm.CheckValueSelected = Constants.EMSIDNothing Then cboTerm.SelectedIndex = 0

            'Fille Scenarios
            cboScenario.DataSource = TELLERA.Common.List.CampusScenarios(CInt(cboTerm.SelectedValue), blnShowSISScenario)
            ' Default scenario rule: a published term selects scenario 0, otherwise the term's own
            ' ScenarioID with null read as 0. For example, Published 1 gives 0, and Published 0
            ' with ScenarioID 5 gives 5.
            Dim drvRow As DataRowView = CType(cboTerm.SelectedItem, DataRowView)
            If Not drvRow Is Nothing Then
                If drvRow("Published") <> 0 Then
                    cboScenario.SelectedValue = 0
                Else
                    cboScenario.SelectedValue = Nz(drvRow("ScenarioID"), 0)
                End If
            End If

            ' Refilling after DomainID is set reapplies the filters with the new domain value.
            FillUnits()
            FillCampusBuildings()
            FillCampusRoomTypes()

            ' Runs last so the label compares against the scenario just chosen.
            SetScenario()

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    Private Sub cboTerm_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTerm.SelectionChangeCommitted, cboTerm.SelectedValueValidated

        Try

            'test for dummy record.
            If cboTerm.CheckValueSelected = Constants.EMSIDNothing Then cboTerm.SelectedIndex = 0

            ' -1 marks no default term, so only the first committed term is kept as the session
            ' default.
            If TELLERAUser.DefaultDomainTermID = -1 Then
                TELLERAUser.DefaultDomainTermID = CInt(cboTerm.SelectedValue)
            End If

            'Fille Scenarios
            cboScenario.DataSource = TELLERA.Common.List.CampusScenarios(CInt(cboTerm.SelectedValue), blnShowSISScenario)
            Dim drvRow As DataRowView = CType(cboTerm.SelectedItem, DataRowView)
            If Not drvRow Is Nothing Then
                If drvRow("Published") <> 0 Then
                    cboScenario.SelectedValue = 0
                Else
                    cboScenario.SelectedValue = Nz(drvRow("ScenarioID"), 0)
                End If
            End If

            SetScenario()

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' A scenario change affects nothing else on the form except the active-scenario label.
    ''' </summary>
    Private Sub cboScenario_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboScenario.SelectionChangeCommitted, cboScenario.SelectedValueValidated
        SetScenario()
    End Sub

    ''' <summary>
    ''' The show-changes combo and the all-states radio button both feed EnableStates, because the
    ''' course-state controls depend on both.
    ''' </summary>
    Private Sub cboShowChanges_SelectedValueValidated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboShowChanges.SelectionChangeCommitted, cboShowChanges.SelectedValueValidated
        EnableStates()
    End Sub

    Private Sub rdoShowAllStates_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoShowAllStates.CheckedChanged
        EnableStates()
    End Sub

#End Region

#Region " Private Subroutines "

    Private Sub FillForm()

        'Set the base form defaults
        Try

            ' Date range fields and the options menu are switched off in the base form for this
            ' report.
            UseStartDate = False
            UseEndDate = False
            mnuOptions.Enabled = False

            'Set tab text
            lblDomain.Text = TELLERASettings.DomainTitleSingular & ":"
            ' Tab and checkbox captions use the configured titles, so they follow each site's
            ' wording for domains, units, buildings and rooms.
            tabUnits.Text = TELLERASettings.AcademicUnitTitlePlural
            tabCampusBuildings.Text = TELLERASettings.BuildingTitlePlural
            tabCampusRoomTypes.Text = TELLERASettings.RoomTitleSingular & " Types"
            chkShowRoomChanges.Text = "Show " & TELLERASettings.RoomTitleSingular & " Changes:"
            rdoFEDifferentRooms.Text = "Different " & TELLERASettings.RoomTitlePlural
            chkShowUnassignedRooms.Text = "Show Unassigned " & TELLERASettings.RoomTitlePlural

            'Fill data set.
            cboDomain.DataSource = TELLERA.Common.List.CampusDomains(False)
            ' The combo is bound to the two-row view built in ShowChangesData.
            cboShowChanges.DataSource = ShowChangesData()

            'Set the Combo box to the user's primary domain.
            If TELLERAUser.Type = UserType.Administrator Then
                'Only do this once per session.
                If TELLERAUser.DefaultDomainID = 0 Then
                    ' Administrators without a session default start on the first domain; other
                    ' users are placed on their own DomainID.
                    cboDomain.SelectedIndex = 0
                Else
                    cboDomain.SelectedValue = TELLERAUser.DefaultDomainID
                End If
            Else
                cboDomain.SelectedValue = TELLERAUser.DomainID
            End If

            'Check access rights
            If TELLERAUser.Type <> UserType.Administrator Then
                ' Non-administrators can change the domain only with the
                ' CampusAllowDomainSelection right; without it the combo is also passed to
                ' AddDisabledControl.
                lblDomain.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.[CampusAllowDomainSelection])
                cboDomain.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.[CampusAllowDomainSelection])
                If Not TELLERAUser.SecurityAccess(SecurityProcess.[CampusAllowDomainSelection]) Then AddDisabledControl(cboDomain)
            End If

            'Fill data set.
            cboTerm.DataSource = TELLERA.Common.List.CampusTerms(CInt(cboDomain.SelectedValue), False, _
            True, TELLERAUser.Type, TELLERAUser.AcademicType)
            ' Terms and scenarios are bound here, before SetFields, and are bound again after it.
            cboScenario.DataSource = TELLERA.Common.List.CampusScenarios(CInt(cboTerm.SelectedValue), blnShowSISScenario)

            ' Removing all five tabs and re-adding them in a fixed order lets the flags decide
            ' which appear. The check on tabOptions limits this to a form where that tab is still
            ' present.
            If tabReportSetup.TabPages.Contains(tabOptions) Then
                tabReportSetup.TabPages.Remove(tabUnits)
                tabReportSetup.TabPages.Remove(tabCourseTypes)
                tabReportSetup.TabPages.Remove(tabCampusBuildings)
                tabReportSetup.TabPages.Remove(tabCampusRoomTypes)
                tabReportSetup.TabPages.Remove(tabOptions)
                If blnUseUnits Then tabReportSetup.TabPages.Add(tabUnits)
                If blnUseCourseTypes Then tabReportSetup.TabPages.Add(tabCourseTypes)
                If blnUseCampusBuildings Then tabReportSetup.TabPages.Add(tabCampusBuildings)
                If blnUseCampusRoomTypes Then tabReportSetup.TabPages.Add(tabCampusRoomTypes)
                If blnShowOptions Then tabReportSetup.TabPages.Add(tabOptions)
            End If

            'Set initial focus
            tabReportSetup.SelectedTab = tabDateRange

            Dim drvRow As DataRowView

            'Set the fields.
            SetFields(Me, ReportSetup.Settings)

            'Setup terms.
            cboTerm.DataSource = TELLERA.Common.List.CampusTerms(CInt(cboDomain.SelectedValue), False, _
            True, TELLERAUser.Type, TELLERAUser.AcademicType)

            'Set the Combo box to the user's primary term.
            If Not TELLERAUser.DefaultDomainTermID = -1 Then
                ' The session default term is used when one exists, otherwise the first term.
                cboTerm.SelectedValue = TELLERAUser.DefaultDomainTermID
            Else
                cboTerm.SelectedIndex = 0
            End If

            'Test for Dummy record
            If cboTerm.CheckValueSelected = Constants.EMSIDNothing Then cboTerm.SelectedIndex = 0

            'Setup Scenarios.
            cboScenario.DataSource = TELLERA.Common.List.CampusScenarios(CInt(cboTerm.SelectedValue), blnShowSISScenario)
            ' Same default scenario rule as in the domain and term handlers: a published term
            ' selects 0, otherwise the term's ScenarioID.
            drvRow = CType(cboTerm.SelectedItem, DataRowView)
            If Not drvRow Is Nothing Then
                If drvRow("Published") <> 0 Then
                    cboScenario.SelectedValue = 0
                Else
                    cboScenario.SelectedValue = Nz(drvRow("ScenarioID"), 0)
                End If
            End If

            'Set the report setup domain id.
            DirectCast(ReportSetup, ReportSetupCampus).DomainID = CInt(cboDomain.SelectedValue)

            'Fill the list boxes.
            FillUnits()
            ' Unlike the domain handler, the initial fill includes course types.
            FillCourseTypes()
            FillCampusBuildings()
            FillCampusRoomTypes()

            'Update the text and fun tions if needed.
            If TypeOf ReportSetup Is CourseChanges Then
                chkShowCourseDates.Text = "Show All Changes:"
                chkShowAllCourses.Text = "Show Unchanged Courses:"
            End If

            'Enable / Disable other controls.
            SetScenario()
            ' SetScenario and then EnableStates bring the dependent controls in line with the
            ' loaded values.
            EnableStates()

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Shows lblActiveScenario only when the chosen scenario equals the term's ScenarioID, with
    ''' null read as 0, and only if the scenario combo is visible. For example, ScenarioID 5 with 5
    ''' selected shows the label, and 0 selected hides it. With no term row, the label is left as it
    ''' was.
    ''' </summary>
    Private Sub SetScenario()

        Try

            Dim drvRow As DataRowView

            'Find the row that the user has selected.
            drvRow = CType(cboTerm.SelectedItem(), DataRowView)

            If Not drvRow Is Nothing Then
                If cboScenario.SelectedValue = Nz(drvRow("ScenarioID"), 0) Then
                    lblActiveScenario.Visible = cboScenario.Visible
                Else
                    lblActiveScenario.Visible = False
                End If
            End If

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' The picker filters use the Selected column: 0 means available, any nonzero value means
    ''' selected, and 2 is left out of add-all. Every filter is also restricted to the current
    ''' domain; for domain 3 the available filter reads "Selected = 0 AND DomainID = 3". Filters are
    ''' assigned before Items, and any null along the way skips the fill silently.
    ''' </summary>
    Private Sub FillUnits()

        If Not ReportSetup Is Nothing Then
            If Not DirectCast(ReportSetup, ReportSetupCampus).Units Is Nothing Then
                If Not pikUnits Is Nothing Then
                    'Set the available filter.
                    pikUnits.FilterAddAll = "Selected <> 2 AND DomainID = " & cboDomain.CheckValueSelected
                    pikUnits.FilterAvailable = "Selected = 0 AND DomainID = " & cboDomain.CheckValueSelected
                    pikUnits.FilterSelected = "Selected <> 0 AND DomainID = " & cboDomain.CheckValueSelected
                    pikUnits.Items = DirectCast(ReportSetup, ReportSetupCampus).Units
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Course types get no filters, so they are not limited by domain.
    ''' </summary>
    Private Sub FillCourseTypes()

        If Not ReportSetup Is Nothing Then
            If Not DirectCast(ReportSetup, ReportSetupCampus).CourseTypes Is Nothing Then
                If Not pikCourseTypes Is Nothing Then
                    pikCourseTypes.Items = DirectCast(ReportSetup, ReportSetupCampus).CourseTypes
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same filter scheme as FillUnits, applied to buildings.
    ''' </summary>
    Private Sub FillCampusBuildings()

        If Not ReportSetup Is Nothing Then
            If Not DirectCast(ReportSetup, ReportSetupCampus).CampusBuildings Is Nothing Then
                If Not pikCampusBuildings Is Nothing Then
                    pikCampusBuildings.FilterAddAll = "Selected <> 2 AND DomainID = " & cboDomain.CheckValueSelected
                    pikCampusBuildings.FilterAvailable = "Selected = 0 AND DomainID = " & cboDomain.CheckValueSelected
                    pikCampusBuildings.FilterSelected = "Selected <> 0 AND DomainID = " & cboDomain.CheckValueSelected
                    pikCampusBuildings.Items = DirectCast(ReportSetup, ReportSetupCampus).CampusBuildings
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same filter scheme as FillUnits, applied to room types.
    ''' </summary>
    Private Sub FillCampusRoomTypes()

        If Not ReportSetup Is Nothing Then
            If Not DirectCast(ReportSetup, ReportSetupCampus).CampusRoomTypes Is Nothing Then
                If Not pikCampusRoomTypes Is Nothing Then
                    pikCampusRoomTypes.FilterAddAll = "Selected <> 2 AND DomainID = " & cboDomain.CheckValueSelected
                    pikCampusRoomTypes.FilterAvailable = "Selected = 0 AND DomainID = " & cboDomain.CheckValueSelected
                    pikCampusRoomTypes.FilterSelected = "Selected <> 0 AND DomainID = " & cboDomain.CheckValueSelected
                    pikCampusRoomTypes.Items = DirectCast(ReportSetup, ReportSetupCampus).CampusRoomTypes
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs the base list setup first and then refills this form's four pickers from ReportSetup.
    ''' </summary>
    Protected Overrides Sub SetListBoxes()

        'Call parent method first.
        MyBase.SetListBoxes()

        'Mine.
        FillUnits()
        FillCourseTypes()
        FillCampusBuildings()
        FillCampusRoomTypes()

    End Sub

    ''' <summary>
    ''' Each failed check adds a message to objError and marks its tab and control. The result is
    ''' True only when no errors were gathered, and it stays False if an exception occurs.
    ''' </summary>
    Protected Overrides Function ValidateFields(ByRef objError As TELLERA.Common.Globals.ErrorList) As Boolean

        Dim blnValid As Boolean

        Try

            'Check for filled in fields
            If cboDomain.CheckValueSelected = Constants.EMSIDNothing Then
                objError.Add(TELLERASettings.DomainTitleSingular & " is required.")
                SetSelectedField(tabDateRange, cboDomain)
            End If

            ' A scenario is required only while its combo is shown; see UseScenario.
            If cboScenario.Visible Then
                If cboScenario.CheckValueSelected = Constants.EMSIDNothing Then
                    objError.Add("Scenario is required.")
                    SetSelectedField(tabDateRange, cboScenario)
                End If
            End If

            'Validate the Base fields.
            ValidateBaseFields(objError)

            ' Each picker is checked only if its tab was kept by FillForm, so hidden filters never
            ' block the report.
            If tabReportSetup.TabPages.Contains(tabUnits) Then
                If pikUnits.Items.Count = 0 Then
                    objError.Add("No " & TELLERASettings.AcademicUnitTitlePlural & " have been selected.")
                    SetSelectedField(tabUnits, pikUnits)
                End If
            End If

            If tabReportSetup.TabPages.Contains(tabCourseTypes) Then
                If pikCourseTypes.Items.Count = 0 Then
                    objError.Add("No Course Types have been selected.")
                    SetSelectedField(tabCourseTypes, pikCourseTypes)
                End If
            End If

            If tabReportSetup.TabPages.Contains(tabCampusBuildings) Then
                If pikCampusBuildings.Items.Count = 0 Then
                    objError.Add("No " & TELLERASettings.BuildingTitlePlural & " have been selected.")
                    SetSelectedField(tabCampusBuildings, pikCampusBuildings)
                End If
            End If

            If tabReportSetup.TabPages.Contains(tabCampusRoomTypes) Then
                If pikCampusRoomTypes.Items.Count = 0 Then
                    objError.Add("No " & TELLERASettings.RoomTitleSingular & " Types have been selected.")
                    SetSelectedField(tabCampusRoomTypes, pikCampusRoomTypes)
                End If
            End If

            ' The show-changes mode is required only while its combo is visible.
            If cboShowChanges.Visible Then
                If cboShowChanges.CheckValueSelected = Constants.EMSIDNothing Then
                    objError.Add("Show Changes Mode is required.")
                    SetSelectedField(tabDateRange, cboShowChanges)
                End If
            End If

            If pnlAvailability.Visible Then
                ' Equal values pass; for example, low 80 and high 50 fail, while 50 and 50 pass.
                If numHighAvailability.Value < numLowAvailability.Value Then
                    objError.Add("Low Availability cannot be greater than High Availability.")
                    SetSelectedField(tabOptions, numLowAvailability)
                End If
            End If

            'If any of the above are true throw an error
            If objError.ErrorsExist Then
                ' The error list is shown here and the function returns False.
                objError.Show()
            Else
                'All fine and dandy
                blnValid = True
            End If

        Catch ex As Exception

            ErrorHandler(ex)

        Finally

            ' Runs in Finally, so the marked field is selected even after an exception.
            SelectField()

        End Try

        'Return success 
        Return blnValid

    End Function

    ''' <summary>
    ''' Builds the two-row list for cboShowChanges, with the ShowChangesMode values as IDs. Sorting
    ''' by Description puts "All Changes For Term" ahead of "Changes Since Last Synchronization".
    ''' </summary>
    Private Function ShowChangesData() As DataView
        
        Dim dtbData As DataTable = New DataTable("Data")
        Dim dtvData As DataView = New DataView
        

        dtbData.Columns.Add("Description", Type.GetType("System.String"))
        dtbData.Columns.Add("ID", Type.GetType("System.Int32"))

        Dim rowNew As DataRow
        rowNew = dtbData.NewRow
        rowNew.Item(0) = "All Changes For Term"
        rowNew.Item(1) = frmReportSetupCourses.ShowChangesMode.All
        dtbData.Rows.Add(rowNew)

        rowNew = dtbData.NewRow
        rowNew.Item(0) = "Changes Since Last Synchronization"
        rowNew.Item(1) = frmReportSetupCourses.ShowChangesMode.SinceLastSync
        dtbData.Rows.Add(rowNew)
        
        dtvData.Table = dtbData
        dtvData.Sort = "Description"
        ' Turning off AllowNew and AllowDelete keeps the bound combo from adding or removing rows
        ' in this list.
        dtvData.AllowNew = False
        dtvData.AllowDelete = False
        
        Return dtvData

    End Function

    ''' <summary>
    ''' In SinceLastSync mode (value 1) the course-state group is enabled, and the unchanged-courses
    ''' checkbox is usable only while all states are shown. The checkbox is cleared if it was ticked
    ''' without that radio. In any other mode the group is disabled and the checkbox is freed.
    ''' </summary>
    Private Sub EnableStates()

        Try

            If CInt(cboShowChanges.CheckValueSelected) = 1 Then
                gbCourseState.Enabled = True
                If chkShowAllCourses.Checked Then
                    If Not rdoShowAllStates.Checked Then chkShowAllCourses.Checked = False
                End If
                chkShowAllCourses.Enabled = rdoShowAllStates.Checked
            Else
                gbCourseState.Enabled = False
                chkShowAllCourses.Enabled = True
            End If

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

#End Region

End Class
