Imports TELLERA.Common
Imports TELLERA.Common.Globals

''' <summary>
''' Builds on frmBrowse: RemoveFilter, SetFilterSimple, GetData, OpenItem and mcbBrowse_Updated are
''' reached through MyBase, so their behaviour comes from the base form, while this class decides
''' which academic filter fields and menu items exist around them.
''' </summary>
Public Class frmAcademicBrowse
    Inherits TELLERA.Reservations.frmBrowse

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.AcademicMode = True
    End Sub

#Region " Private Structures "

    ' Needed to hold room assignments
    Private Structure RoomAssignment
        ''' <summary>
        ''' Each RoomAssignment links a course-dates ID to a room ID and the room's display text.
        ''' </summary>
        Public CourseDatesID As Integer
        Public RoomID As Integer
        Public Room As String
    End Structure

#End Region

#Region " Browse Event Handlers "

    ''' <summary>
    ''' Runs after the advanced filter changes. While the filter still holds a campus term field,
    ''' nothing changes. Once that field is gone, the preference and shared-space items are switched
    ''' off until a term change, SetDomain or a grid selection recomputes them from a selected term.
    ''' </summary>
    Private Sub frmAcademicBrowse_AdvancedFilterUpdated() Handles Me.AdvancedFilterUpdated
        Try
            ' Check to see if there's a Term ID search criteria.
            If Not (Me.BrowseFilter.FindField(Constants.BrowseFieldType.[CampusTermDomainTermID], True) Is Nothing) Then

            Else
                ' if not, disable SetPreferences and ClearPreferences buttons until filter is run
                mnuSetPreferences.Enabled = False
                mnuClearPreferences.Enabled = False
                mnuSharesSpace.Enabled = False
                mnuUnshareSpace.Enabled = False
                mnuChangeSharesSpaceParent.Enabled = False
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Prepares the form once. It hides the reservation-only quick-filter controls, titles the
    ''' labels from settings and selects the user's domain, then lets SetDomain load the terms,
    ''' scenarios, units, subjects and instructors and build the first filter fields. An exception
    ''' goes to ErrorHandler, and the setup statements after it are skipped.
    ''' </summary>
    Private Sub frmAcademicBrowse_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Hide Start time and End time from this screen
            chkUseSpecificTimesQuick.Visible = False
            chkIncludeCancelled.Visible = False
            lblGroup.Visible = False
            txtGroup.Visible = False
            cboGroup.Visible = False
            btnGroupSearch.Visible = False
            pnlReservationQuickFilter.Visible = False
            mnuUnpublishCourses.Visible = False

            ' Set solution-specific labels
            lblDomain.Text = Variables.TELLERASettings.DomainTitleSingular & ":"
            lblDomainAdvanced.Text = Variables.TELLERASettings.DomainTitleSingular & ":"
            lblUnit.Text = Variables.TELLERASettings.AcademicUnitTitleSingular & ":"
            lblSubject.Text = Variables.TELLERASettings.SubjectTitleSingular & ":"

            cboDomain.DataSource = List.CampusDomains(False)
            cboDomainAdvanced.DataSource = List.CampusDomains(False)

            ' Public users start on their default domain and the domain controls keep their
            ' designed Enabled state. Other users start on their own DomainID and can change the
            ' domain only with CampusAllowDomainSelection, which enables or disables each label
            ' together with its combo.
            If Variables.TELLERAUser.Type = Constants.UserType.PublicUser Then
                cboDomain.SelectedValue = Variables.TELLERAUser.DefaultDomainID
                cboDomainAdvanced.SelectedValue = Variables.TELLERAUser.DefaultDomainID
            Else
                cboDomain.SelectedValue = Variables.TELLERAUser.DomainID
                cboDomainAdvanced.SelectedValue = Variables.TELLERAUser.DomainID

                lblDomain.Enabled = Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.[CampusAllowDomainSelection])
                cboDomain.Enabled = Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.[CampusAllowDomainSelection])
                lblDomainAdvanced.Enabled = Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.[CampusAllowDomainSelection])
                cboDomainAdvanced.Enabled = Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.[CampusAllowDomainSelection])
            End If

            ' Must follow the domain selection above, because SetDomain reads the domain combos to
            ' fill the term lists and to set the TermDomainID filter field.
            SetDomain()

            ' Preferences Exist filter
            cboPreferencesExist.DataSource = LocalList.YesNoAll
            ' SetPreferencesExist treats -1 as no preferences criterion, so the form starts
            ' without that field.
            cboPreferencesExist.SelectedValue = -1

            ' Each reset panel sits 8 pixels to the right of its domain combo, so the buttons
            ' follow the combo's width.
            pnlFilterReset.Left = cboDomainAdvanced.Left + cboDomainAdvanced.Width + 8

            pnlQuickReset.Left = cboDomain.Left + cboDomain.Width + 8

            mnuOutlook.Visible = False
            mnuEmail.Visible = False
            ' With Email hidden, Tools takes over Email's horizontal position.
            mnuTools.Left = mnuEmail.Left
            mnuCourseSplitter2.Visible = False
            ' The SIS ID item and its separator stay hidden until the Ctrl+Shift+R branch in
            ' frmAcademicBrowse_KeyDown shows them.
            mnuGetSISID.Visible = False

            mnuTools.ContextMenu = ctxTools

            ' Sets the captions and visibility of the unsync, unpublish and shared-space items for
            ' the browse type selected at load.
            SetUnsyncButtons()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#Region " Filter Button Click Event Handlers "
    ''' <summary>
    ''' Flags for the reset and remove handlers below. A handler that finds its flag clear does its
    ''' work and leaves the flag set. The next invocation finds the flag set and only clears it, and
    ''' an exception also clears it.
    ''' </summary>
    Private m_booReset, m_booRemove As Boolean

    ''' <summary>
    ''' Quick reset, standard reset and Remove All share this handler. It returns every academic
    ''' filter combo to -1 or unchecked, turns off the term-dependent menus, empties the filter
    ''' through the base class and rebuilds the domain-based fields.
    ''' </summary>
    Protected Overrides Sub btnFilterReset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnQuickFilterReset.Click, btnFilterReset.Click, btnRemoveAll.Click
        Try
            If m_booReset = False Then
                m_booReset = True

                ' Reset terms
                cboTerm.SelectedValue = -1
                cboTermAdvanced.SelectedValue = -1
                chkModifiedCoursesOnly.Checked = False
                cboPreferencesExist.SelectedValue = -1
                cboInstructor.SelectedValue = -1
                cboUnit.SelectedValue = -1

                ' These menus depend on a selected term, and with both term combos at -1 they stay
                ' off until a term is chosen again.
                mnuSetPreferences.Enabled = False
                mnuClearPreferences.Enabled = False
                mnuSharesSpace.Enabled = False
                mnuUnshareSpace.Enabled = False
                mnuChangeSharesSpaceParent.Enabled = False

                ' RemoveFilter(True) clears the fields built so far. SetDomain then restores the
                ' TermDomainID field from the domain combo, so the domain criterion survives a
                ' reset.
                MyBase.RemoveFilter(True)
                SetDomain()

                MyBase.SetFilterSimple()
            Else
                m_booReset = False
            End If
        Catch ex As Exception
            m_booReset = False

            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Triggered by the Remove button or by double-clicking the filter list. It removes the filter
    ''' rows selected in dgvFilter and then rebuilds the domain-based fields through SetDomain.
    ''' </summary>
    Protected Overrides Sub btnRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRemove.Click, dgvFilter.DoubleClick
        Try
            If m_booRemove = False Then
                m_booRemove = True

                For Each dgrCurrentRow As DataGridViewRow In dgvFilter.SelectedRows
                    ' Cell 1 of a filter row holds its BrowseFieldType. When the row being removed
                    ' is the campus term field, both term combos go back to -1 first, because
                    ' SetDomain rebuilds the term field from the combos and would otherwise add it
                    ' again.
                    If CType(dgrCurrentRow.Cells(1).Value, Integer) = Constants.BrowseFieldType.[CampusTermDomainTermID] Then
                        ' Get terms from campus
                        cboTerm.SelectedValue = -1
                        cboTermAdvanced.SelectedValue = -1
                    End If
                Next

                MyBase.RemoveFilter(False)
                SetDomain()
            Else
                m_booRemove = False
            End If
        Catch ex As Exception
            m_booRemove = False

            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Switches to quick mode. The filter is emptied first, and the mode field is set before
    ''' SetFilterMode and SetDomain run, so both act for the quick controls. SetDomain then rebuilds
    ''' the domain, term, subject and unit fields.
    ''' </summary>
    Protected Overrides Sub btnQuickFilter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnQuickFilter.Click
        Try
            tabBrowse.Focus()
            MyBase.RemoveFilter(True)
            intCurrentFilterMode = Reservations.frmBrowse.BrowseFilterMode.QuickMode
            SetFilterMode()
            SetDomain()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same sequence as the quick button, but it selects the standard mode, whose domain, term and
    ''' scenario combos are the Advanced ones.
    ''' </summary>
    Protected Overrides Sub btnAdvancedFilter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdvancedFilter.Click
        Try
            tabBrowse.Focus()
            MyBase.RemoveFilter(True)
            intCurrentFilterMode = Reservations.frmBrowse.BrowseFilterMode.Standard
            SetFilterMode()
            SetDomain()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Applies a term choice from either term combo, reading the combo that matches Mode. The term
    ''' ID becomes the user's default term, the campus term field is added, updated or removed, and
    ''' the menus and the ScenarioID, Scenario and Published values are recomputed from the term's
    ''' row. cboDomain_SelectionChangeCommitted handles the same events, so SetDomain also runs on
    ''' each term change.
    ''' </summary>
    Private Sub cboTerm_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTerm.SelectionChangeCommitted, cboTerm.SelectedValueValidated, cboTermAdvanced.SelectionChangeCommitted, cboTermAdvanced.SelectedValueValidated
        ' Only one term can be selected at a time in this browse screen.

        Try
            Dim intTermID As Integer
            Dim strTerm As String

            If Mode = Reservations.frmBrowse.BrowseFilterMode.QuickMode Then
                ' When CheckValueSelected reports EMSIDNothing, index 0 is selected so that
                ' SelectedValue below reads a row that is in the list.
                If cboTerm.CheckValueSelected = Constants.EMSIDNothing Then
                    cboTerm.SelectedIndex = 0
                End If
                intTermID = CType(cboTerm.SelectedValue, Integer)
                strTerm = cboTerm.Text
            Else

                If cboTermAdvanced.CheckValueSelected = Constants.EMSIDNothing Then
                    cboTermAdvanced.SelectedIndex = 0
                End If
                intTermID = CType(cboTermAdvanced.SelectedValue, Integer)
                strTerm = cboTermAdvanced.Text
            End If

            ' Stored so that SetDomain, which reloads the term lists, can reselect this term when
            ' a term combo's text is empty.
            Variables.TELLERAUser.DefaultDomainTermID = intTermID

            Dim objBrowseField As Reservations.BrowseField = BrowseFilter.FindField(Constants.BrowseFieldType.[CampusTermDomainTermID], True)
            ' -1 is the no-term entry. Any other ID gets a single campus term field, created once,
            ' marked advanced and then re-pointed on later changes. -1 removes the field, so only
            ' the domain criterion limits the terms.
            If intTermID <> -1 Then
                ' If Campus Term is chosen, add filter field
                If objBrowseField Is Nothing Then
                    objBrowseField = BrowseFilter.AddField(New Reservations.BrowseFieldAcademic(BrowseFilter, Constants.BrowseFieldType.[CampusTermDomainTermID], False), False)
                    objBrowseField.AdvancedFilter = True
                End If
                objBrowseField.SetFilter(Nothing, intTermID, Nothing, strTerm)
            Else
                ' -1 = No Campus Term selected
                ' If Campus Term filter has been set, remove it
                If Not objBrowseField Is Nothing Then
                    BrowseFilter.RemoveField(objBrowseField)
                End If
            End If

            MyBase.SetFilterSimple()

            Dim dvTerm As DataRowView
            If Mode = Reservations.frmBrowse.BrowseFilterMode.QuickMode Then
                dvTerm = CType(cboTerm.SelectedItem, DataRowView)
            Else
                dvTerm = CType(cboTermAdvanced.SelectedItem, DataRowView)
            End If
            ' With no term row, or with term -1, all five items are off. An unpublished term
            ' (Published 0) that allows preferences (SetPreferences non-zero) enables Set and
            ' Clear Preferences through CampusSetPreferences and disables the shared-space items.
            ' Any other term disables preferences and enables the three shared-space items through
            ' CampusShareUnshareSpace; for example, Published 1 with SetPreferences 1 falls to
            ' this last case.
            If Not dvTerm Is Nothing Then
                If intTermID = -1 Then
                    mnuClearPreferences.Enabled = False
                    mnuSetPreferences.Enabled = False
                    mnuSharesSpace.Enabled = False
                    mnuUnshareSpace.Enabled = False
                    mnuChangeSharesSpaceParent.Enabled = False
                ElseIf dvTerm("Published") = 0 AndAlso dvTerm("SetPreferences") <> 0 Then
                    mnuClearPreferences.Enabled = Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.[CampusSetPreferences])
                    mnuSetPreferences.Enabled = Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.[CampusSetPreferences])
                    mnuSharesSpace.Enabled = False
                    mnuUnshareSpace.Enabled = False
                    mnuChangeSharesSpaceParent.Enabled = False
                Else
                    mnuClearPreferences.Enabled = False
                    mnuSetPreferences.Enabled = False
                    mnuSharesSpace.Enabled = Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.[CampusShareUnshareSpace])
                    mnuUnshareSpace.Enabled = Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.[CampusShareUnshareSpace])
                    mnuChangeSharesSpaceParent.Enabled = Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.[CampusShareUnshareSpace])
                End If
            Else
                mnuClearPreferences.Enabled = False
                mnuSetPreferences.Enabled = False
                mnuSharesSpace.Enabled = False
                mnuUnshareSpace.Enabled = False
                mnuChangeSharesSpaceParent.Enabled = False
            End If

            ' ScenarioID and Scenario are the values OpenItem passes to frmCourseNavigator, so
            ' they must follow the term that is selected.
            If Not dvTerm Is Nothing Then
                ' Set the global ScenarioID variable to the currently selected scenario
                ScenarioID = dvTerm("ScenarioID")
                Scenario = dvTerm("Active Scenario")

                ' Set the global Published variable to the status of the selected term

                Published = dvTerm("Published")
            Else
                ' Without a term row, the context falls back to scenario 0 titled with the
                ' configured SIS title, and the term counts as unpublished.
                ScenarioID = 0
                Scenario = Variables.TELLERASettings.SISTitle
                Published = False
            End If

            ' Re-evaluates New Course and New Section for the term that is now selected.
            SetNewCourse()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps one Unit_ID filter field in step with cboUnit. A selection other than -1 creates the
    ''' field on first use and sets its value and caption, and -1 removes it. Unlike the term
    ''' handler, it reads the same combo in both modes.
    ''' </summary>
    Private Sub cboUnit_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboUnit.SelectionChangeCommitted, cboUnit.SelectedValueValidated
        ' Create a Campus Unit filter field

        Try

            Dim objBrowseField As Reservations.BrowseField = BrowseFilter.FindField(Constants.BrowseFieldType.Unit_ID, True)

            If Not cboUnit.CheckValueSelected = -1 Then
                If objBrowseField Is Nothing Then
                    objBrowseField = BrowseFilter.AddField(New Reservations.BrowseFieldAcademic(BrowseFilter, Constants.BrowseFieldType.Unit_ID, False), False)
                    objBrowseField.AdvancedFilter = True
                End If

                objBrowseField.SetFilter(Nothing, cboUnit.SelectedValue, Nothing, cboUnit.Text)
            Else
                If Not objBrowseField Is Nothing Then
                    BrowseFilter.RemoveField(objBrowseField)
                End If
            End If

            MyBase.SetFilterSimple()


        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same add, update or remove pattern as the unit handler, for the Subject_ID field. SetDomain
    ''' resets cboSubject to -1 whenever it reloads the subject list, so a subject choice lasts only
    ''' until the next domain or term change, reset or mode switch.
    ''' </summary>
    Private Sub cboSubject_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSubject.SelectionChangeCommitted, cboSubject.SelectedValueValidated
        ' Create a Campus Subject filter field

        Try

            Dim objBrowseField As Reservations.BrowseField = BrowseFilter.FindField(Constants.BrowseFieldType.Subject_ID, True)

            If Not cboSubject.CheckValueSelected = -1 Then
                If objBrowseField Is Nothing Then
                    objBrowseField = BrowseFilter.AddField(New Reservations.BrowseFieldAcademic(BrowseFilter, Constants.BrowseFieldType.Subject_ID, False), False)
                    objBrowseField.AdvancedFilter = True
                End If

                objBrowseField.SetFilter(Nothing, cboSubject.SelectedValue, Nothing, cboSubject.Text)
            Else
                If Not objBrowseField Is Nothing Then
                    BrowseFilter.RemoveField(objBrowseField)
                End If
            End If

            MyBase.SetFilterSimple()


        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern for the Instructor_ID field. SetDomain reloads the instructor list for the
    ''' quick term. It keeps the previous instructor when the new list contains it and otherwise
    ''' falls back to -1.
    ''' </summary>
    Private Sub cboInstructor_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboInstructor.SelectionChangeCommitted, cboInstructor.SelectedValueValidated
        ' Create a Campus Instructor filter field

        Try

            Dim objBrowseField As Reservations.BrowseField = BrowseFilter.FindField(Constants.BrowseFieldType.Instructor_ID, True)

            If Not cboInstructor.CheckValueSelected = -1 Then
                If objBrowseField Is Nothing Then
                    objBrowseField = BrowseFilter.AddField(New Reservations.BrowseFieldAcademic(BrowseFilter, Constants.BrowseFieldType.Instructor_ID, False), False)
                    objBrowseField.AdvancedFilter = True
                End If

                objBrowseField.SetFilter(Nothing, cboInstructor.SelectedValue, Nothing, cboInstructor.Text)
            Else
                If Not objBrowseField Is Nothing Then
                    BrowseFilter.RemoveField(objBrowseField)
                End If
            End If

            MyBase.SetFilterSimple()


        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Opens the chosen row. Navigator modes other than None, Course and CourseDates go to the base
    ''' implementation. The others are handled here, and only for exactly one selected row that is
    ''' not a group row, while Get Data is enabled.
    ''' </summary>
    Protected Overrides Sub OpenItem(ByVal gv As DevExpress.XtraGrid.Views.Grid.GridView, ByVal r As System.Data.DataRow)
        ' Open In Navigator
        Try

            If (BrowseFilter IsNot Nothing) AndAlso BrowseFilter.OpenInNavigator <> Reservations.BrowseFilter.OpenNavigatorMode.None AndAlso BrowseFilter.OpenInNavigator <> Reservations.BrowseFilter.OpenNavigatorMode.Course AndAlso BrowseFilter.OpenInNavigator <> Reservations.BrowseFilter.OpenNavigatorMode.CourseDates Then
                MyBase.OpenItem(gv, r)
            Else
                ' A disabled Get Data button ends the call without opening anything.
                If btnGetData.Enabled = False Then
                    Exit Sub
                End If

                If r Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
                ' A selection of several rows, of none or of a group header is ignored without a
                ' message.
                If gv.SelectedRowsCount > 1 OrElse gv.SelectedRowsCount = 0 OrElse gv.IsGroupRow(gv.GetSelectedRows(0)) Then
                    Exit Sub
                End If

                Dim dvTerm As DataRowView

                ' For browse types other than CourseDateOnly and CourseSpaceOnly, the query's Open
                ' In Navigator setting decides. Course opens the course navigator with the Course
                ' ID, CourseDates passes both Course ID and Course Dates ID, and None reaches the
                ' Case Else error.
                Dim eBrowseType As Constants.BrowseType = CInt(mcbBrowse.SelectedValue)
                If eBrowseType <> Constants.BrowseType.CourseDateOnly AndAlso eBrowseType <> Constants.BrowseType.CourseSpaceOnly Then
                    Select Case BrowseFilter.OpenInNavigator
                        Case Reservations.BrowseFilter.OpenNavigatorMode.Course
                            Dim objCurrent As New frmCourseNavigator(CInt(r.Item("Course ID")), ScenarioID, Scenario)
                            objCurrent.MdiParent = MdiParent
                            objCurrent.Show()
                        Case Reservations.BrowseFilter.OpenNavigatorMode.CourseDates
                            Dim objCurrent As New frmCourseNavigator(CInt(r.Item("Course ID")), CInt(r.Item("Course Dates ID")), ScenarioID, Scenario)
                            objCurrent.MdiParent = MdiParent
                            objCurrent.Show()
                        Case Else
                            Throw New Exception("Selected item cannot be opened. 'Open In Navigator' is set to '(none)' for this Query.", Variables.TELLERAException)
                    End Select

                Else
                    ' For course-date and course-space browses, a published term (Published
                    ' non-zero) together with a positive Reservation ID opens the reservation
                    ' navigator; Nz turns a Null Reservation ID into 0. Otherwise CourseDateOnly
                    ' opens the course with its Course Dates ID, and CourseSpaceOnly opens it with
                    ' the Course ID only.
                    If mode = Reservations.frmBrowse.BrowseFilterMode.QuickMode Then
                        dvTerm = CType(cboTerm.SelectedItem, DataRowView)
                    Else
                        dvTerm = CType(cboTermAdvanced.SelectedItem, DataRowView)
                    End If
                    If Not dvTerm Is Nothing AndAlso dvTerm("Published") <> 0 AndAlso Nz(r.Item("Reservation ID"), 0) > 0 Then
                        CType(MdiParent, Common.BaseObjects.BaseForm).NewNavigator(CInt(r.Item("Reservation ID")))
                    ElseIf CInt(mcbBrowse.SelectedValue) = Constants.BrowseType.CourseDateOnly Then
                        Dim objCurrent As New frmCourseNavigator(CInt(r.Item("Course ID")), CInt(r.Item("Course Dates ID")), ScenarioID, Scenario)
                        objCurrent.MdiParent = MdiParent
                        objCurrent.Show()
                    Else
                        Dim objCurrent As New frmCourseNavigator(CInt(r.Item("Course ID")), ScenarioID, Scenario)
                        objCurrent.MdiParent = MdiParent
                        objCurrent.Show()
                    End If
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub mnuSetPreferences_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSetPreferences.Click
        SetPreferences()
    End Sub

    Private Sub mnuClearPreferences_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClearPreferences.Click
        ClearPreferences()
    End Sub

    ''' <summary>
    ''' Also handles the term combos' events, so each term change ends in SetDomain as well as in
    ''' cboTerm_SelectionChangeCommitted.
    ''' </summary>
    Private Sub cboDomain_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDomain.SelectionChangeCommitted, cboDomain.SelectedValueValidated, cboDomainAdvanced.SelectionChangeCommitted, cboDomainAdvanced.SelectedValueValidated, cboTerm.SelectionChangeCommitted, cboTerm.SelectedValueValidated, cboTermAdvanced.SelectionChangeCommitted, _
                cboTermAdvanced.SelectedValueValidated
        ' Changes fields to those pertainent to the selected Campus Domain.
        SetDomain()
    End Sub

    ''' <summary>
    ''' Checking the box adds one Published field that compares the record state with NotEqual
    ''' against CourseSpaces_CourseSpaces_New, under the caption Unchanged. Unchecking removes the
    ''' field. The field is created at most once and reused afterwards.
    ''' </summary>
    Private Sub chkModifiedCoursesOnly_CheckChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkModifiedCoursesOnly.CheckedChanged
        ' Create a Campus Published filter field

        Try

            Dim objBrowseField As Reservations.BrowseField = BrowseFilter.FindField(Constants.BrowseFieldType.Published, True)

            If chkModifiedCoursesOnly.Checked = True Then
                If objBrowseField Is Nothing Then
                    objBrowseField = BrowseFilter.AddField(New Reservations.BrowseFieldAcademic(BrowseFilter, Constants.BrowseFieldType.Published, False), False)
                    objBrowseField.AdvancedFilter = True
                End If

                objBrowseField.SetFilter(Constants.BrowseOperator.NotEqual, Constants.CampusRecordState.CourseSpaces_CourseSpaces_New, Nothing, "Unchanged")
            Else
                If Not objBrowseField Is Nothing Then
                    BrowseFilter.RemoveField(objBrowseField)
                End If
            End If

            MyBase.SetFilterSimple()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The field itself is built in SetPreferencesExist, which mcbBrowse_Updated also calls, so its
    ''' type follows the browse type, and SetFilterSimple then refreshes the view.
    ''' </summary>
    Private Sub cboPreferencesExist_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPreferencesExist.SelectionChangeCommitted, cboPreferencesExist.SelectedValueValidated
        ' Create a filter field based on whether departmental preferences have been set for the term

        SetPreferencesExist()
        MyBase.SetFilterSimple()
    End Sub

    ''' <summary>
    ''' Recomputes the menus for a new grid selection. The preference, final exam and shared-space
    ''' items are recomputed only for non-public CampusAuthor users, first from the term row and
    ''' then from the selected rows. New Section and Get SIS ID are recomputed for every user from
    ''' the selection count.
    ''' </summary>
    Private Sub gvData_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gvData.SelectionChanged
        ' Once user or admin user selects a row, enable SetPreferences and ClearPreferences
        ' buttons if term is not published and department has CanSetPreferences permission.

        Try

            Dim dvTerm As DataRowView
            Dim intTermID As Integer

            If Variables.TELLERAUser.Type <> Constants.UserType.PublicUser Then
                If Variables.TELLERAUser.AcademicType = Constants.AcademicType.CampusAuthor Then
                    If Mode = Reservations.frmBrowse.BrowseFilterMode.QuickMode Then
                        dvTerm = CType(cboTerm.SelectedItem, DataRowView)
                        intTermID = cboTerm.CheckValueSelected
                    Else
                        dvTerm = CType(cboTermAdvanced.SelectedItem, DataRowView)
                        intTermID = cboTermAdvanced.CheckValueSelected
                    End If

                    If Not dvTerm Is Nothing Then
                        If intTermID = -1 Then
                            mnuClearPreferences.Enabled = False
                            mnuSetPreferences.Enabled = False
                            mnuSetFinalExamSettings.Enabled = False
                            mnuSharesSpace.Enabled = False
                            mnuUnshareSpace.Enabled = False
                            mnuChangeSharesSpaceParent.Enabled = False

                        Else
                            ' Same split as the term handler: unpublished terms that allow
                            ' preferences enable Set and Clear Preferences by right, and other
                            ' terms enable the shared-space items by right. Final Exam Settings is
                            ' enabled for any term other than -1, independent of security rights.
                            If dvTerm("Published") = 0 AndAlso dvTerm("SetPreferences") <> 0 Then
                                mnuClearPreferences.Enabled = Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.[CampusSetPreferences])
                                mnuSetPreferences.Enabled = Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.[CampusSetPreferences])
                                mnuSharesSpace.Enabled = False
                                mnuUnshareSpace.Enabled = False
                                mnuChangeSharesSpaceParent.Enabled = False

                            Else
                                mnuClearPreferences.Enabled = False
                                mnuSetPreferences.Enabled = False
                                mnuSharesSpace.Enabled = Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.[CampusShareUnshareSpace])
                                mnuUnshareSpace.Enabled = Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.[CampusShareUnshareSpace])
                                mnuChangeSharesSpaceParent.Enabled = Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.[CampusShareUnshareSpace])
                            End If
                            mnuSetFinalExamSettings.Enabled = True
                        End If
                    Else
                        mnuClearPreferences.Enabled = False
                        mnuSetPreferences.Enabled = False
                        mnuSetFinalExamSettings.Enabled = False
                        mnuSharesSpace.Enabled = False
                        mnuUnshareSpace.Enabled = False
                        mnuChangeSharesSpaceParent.Enabled = False

                    End If

                    ' Any selected data row whose '<unit title> Access' column shows 0 turns every
                    ' item off, and the loop stops at the first such row. With the unit title
                    ' Department, the column read is 'Department Access'. Display text that CDbl
                    ' cannot convert raises an exception that goes to ErrorHandler, which also
                    ' skips the New Section logic below.
                    For Each i As Integer In gvData.GetSelectedRows()
                        If Not gvData.IsGroupRow(i) AndAlso CDbl(gvData.GetRowCellDisplayText(i, Variables.TELLERASettings.AcademicUnitTitleSingular & " Access")) = 0 Then
                            mnuClearPreferences.Enabled = False
                            mnuSetPreferences.Enabled = False
                            mnuSetFinalExamSettings.Enabled = False
                            mnuSharesSpace.Enabled = False
                            mnuUnshareSpace.Enabled = False
                            mnuChangeSharesSpaceParent.Enabled = False
                            Exit For
                        End If
                    Next
                End If

            End If

            ' New Section and Get SIS ID need exactly one selected row. For that row, New Section
            ' also needs DefineEditCourses non-zero on the current term row and the
            ' CampusAddNewSections right, and both items stay off when the row is a group header.
            If gvData.SelectedRowsCount <> 1 Then
                mnuNewSection.Enabled = False
                mnuGetSISID.Enabled = False
            Else
                Dim dvCurr As DataRowView
                If Mode = Reservations.frmBrowse.BrowseFilterMode.QuickMode Then
                    dvCurr = CType(cboTerm.SelectedItem, DataRowView)
                Else
                    dvCurr = CType(cboTermAdvanced.SelectedItem, DataRowView)
                End If
                mnuNewSection.Enabled = CBool(dvCurr("DefineEditCourses") <> 0) AndAlso Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.[CampusAddNewSections]) AndAlso Not gvData.IsGroupRow(gvData.GetSelectedRows()(0))
                mnuGetSISID.Enabled = Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.Frame_Course_Browse_Courses_View_SIS_ID) AndAlso Not gvData.IsGroupRow(gvData.GetSelectedRows()(0))
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the browse type changes. The preferences field is rebuilt for the new type first
    ''' (Setup_Exists or Preferences_Exist), then the base update runs, then the unsync, unpublish
    ''' and shared-space items are recaptioned and shown or hidden for the new type.
    ''' </summary>
    Protected Overrides Sub mcbBrowse_Updated()
        SetPreferencesExist()
        MyBase.mcbBrowse_Updated()
        SetUnsyncButtons()
    End Sub

    Private Sub mnuNewCourse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewCourse.Click
        CreateCourse()
    End Sub

    Private Sub mnuNewSection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewSection.Click
        CreateSection()
    End Sub

    ''' <summary>
    ''' Records the chosen scenario. The sender tells which combo changed, so only that combo's
    ''' label and values are used, and an entry with no match falls back to scenario 0. The Active
    ''' Scenario label shows when the row's Active Scenario column is non-empty, and ScenarioID and
    ''' Scenario take the combo's value and text for OpenItem.
    ''' </summary>
    Private Sub cboScenario_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboScenario.SelectionChangeCommitted, cboScenario.SelectedValueValidated, cboScenarioAdvanced.SelectionChangeCommitted, cboScenarioAdvanced.SelectedValueValidated
        ' Changes scenario. Active Scenario label will show when the selected Scenario
        ' is an Active Scenario.

        Try

            Dim dvRow As DataRowView

            ' scenario filter
            If sender Is cboScenario Then
                If cboScenario.CheckValueSelected = Constants.EMSIDNothing Then
                    cboScenario.SelectedValue = 0
                End If
                dvRow = CType(cboScenario.SelectedItem, DataRowView)

                If Not dvRow Is Nothing AndAlso dvRow("Active Scenario") <> String.Empty Then
                    lblActiveScenario.Visible = True
                Else
                    lblActiveScenario.Visible = False
                End If

                ScenarioID = CInt(cboScenario.SelectedValue)
                Scenario = cboScenario.Text

            ElseIf sender Is cboScenarioAdvanced Then
                If cboScenarioAdvanced.CheckValueSelected = Constants.EMSIDNothing Then
                    cboScenarioAdvanced.SelectedValue = 0
                End If
                dvRow = CType(cboScenarioAdvanced.SelectedItem, DataRowView)

                If Not dvRow Is Nothing AndAlso dvRow("Active Scenario") <> String.Empty Then
                    lblActiveScenarioAdvanced.Visible = True
                Else
                    lblActiveScenarioAdvanced.Visible = False
                End If

                ScenarioID = CInt(cboScenarioAdvanced.SelectedValue)
                Scenario = cboScenarioAdvanced.Text
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub
#End Region

    Private Sub mnuSetFinalExamSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSetFinalExamSettings.Click
        SetFinalExamSettings()
    End Sub

    Private Sub mnuSharesSpace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSharesSpace.Click
        ShareSpace()
    End Sub

    Private Sub mnuUnshareSpace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUnshareSpace.Click
        UnshareSpace()
    End Sub

    Private Sub mnuUnsyncCourses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUnsyncCourses.Click
        UnsyncCourses()
    End Sub


    Private Sub mnuUnpublishCourses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUnpublishCourses.Click
        UnpublishCourses()
    End Sub


    ''' <summary>
    ''' Ctrl+Shift+R on the form or the grid reveals the Get SIS ID item and its separator, which
    ''' Load hides; no code in this class hides them again.
    ''' </summary>
    Private Sub frmAcademicBrowse_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown, gvData.KeyDown
        If e.Shift AndAlso e.Control AndAlso e.KeyCode = Windows.Forms.Keys.R Then
            mnuCourseSplitter2.Visible = True
            mnuGetSISID.Visible = True
        End If
    End Sub
    Private Sub mnuGetSISID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGetSISID.Click
        GetSISID()
    End Sub

    Private Sub mnuChangeSharesSpaceParent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuChangeSharesSpaceParent.Click
        ChangeParent()
    End Sub

#Region " Private Methods "

    ''' <summary>
    ''' Opens frmSetCoursePreferences for the selected rows in the current domain, taken from the
    ''' quick or standard combo according to Mode. The third argument is true exactly when
    ''' GetSelectedCourses returns Course Dates IDs: for CourseDateOnly, or for other browse types
    ''' whose query opens in the CourseDates navigator. The form is shown modelessly in the same MDI
    ''' parent.
    ''' </summary>
    Private Sub SetPreferences()
        ' Will set department preferences.

        ' default to domain level if no campus term is picked.
        ' currently disabling SetPreferences button if term not selected.

        Try

            Dim frmCurrent As frmSetCoursePreferences

            If gvData.SelectedRowsCount = 0 Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)

            If Mode = Reservations.frmBrowse.BrowseFilterMode.QuickMode Then
                Select Case CType(mcbBrowse.SelectedValue, Constants.BrowseType)
                    Case Constants.BrowseType.CourseDateOnly, Constants.BrowseType.CourseSpaceOnly
                        frmCurrent = New frmSetCoursePreferences(CType(cboDomain.SelectedValue, Integer), GetSelectedCourses(), (CInt(mcbBrowse.SelectedValue) = Constants.BrowseType.CourseDateOnly))

                    Case Else
                        frmCurrent = New frmSetCoursePreferences(CType(cboDomain.SelectedValue, Integer), GetSelectedCourses(), objFilter.OpenInNavigator = Reservations.BrowseFilter.OpenNavigatorMode.CourseDates)
                End Select
            Else
                Select Case CType(mcbBrowse.SelectedValue, Constants.BrowseType)
                    Case Constants.BrowseType.CourseDateOnly, Constants.BrowseType.CourseSpaceOnly
                        frmCurrent = New frmSetCoursePreferences(CType(cboDomainAdvanced.SelectedValue, Integer), GetSelectedCourses(), (CInt(mcbBrowse.SelectedValue) = Constants.BrowseType.CourseDateOnly))

                    Case Else
                        frmCurrent = New frmSetCoursePreferences(CType(cboDomainAdvanced.SelectedValue, Integer), GetSelectedCourses(), objFilter.OpenInNavigator = Reservations.BrowseFilter.OpenNavigatorMode.CourseDates)
                End Select
            End If

            frmCurrent.MdiParent = Me.MdiParent
            frmCurrent.Show()

        Catch ex As Exception
            ErrorHandler(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Same flow as SetPreferences, opening frmSetCourseFinalExamSettings with the same domain, IDs
    ''' and Course Dates flag.
    ''' </summary>
    Private Sub SetFinalExamSettings()
        ' Will set final exam settings

        ' default to domain level if no campus term is picked.
        ' currently disabling SetPreferences button if term not selected.

        Try

            Dim frmCurrent As frmSetCourseFinalExamSettings

            If gvData.SelectedRowsCount = 0 Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)

            If Mode = Reservations.frmBrowse.BrowseFilterMode.QuickMode Then
                Select Case CType(mcbBrowse.SelectedValue, Constants.BrowseType)
                    Case Constants.BrowseType.CourseDateOnly, Constants.BrowseType.CourseSpaceOnly
                        frmCurrent = New frmSetCourseFinalExamSettings(CType(cboDomain.SelectedValue, Integer), GetSelectedCourses(), (CInt(mcbBrowse.SelectedValue) = Constants.BrowseType.CourseDateOnly))

                    Case Else
                        frmCurrent = New frmSetCourseFinalExamSettings(CType(cboDomain.SelectedValue, Integer), GetSelectedCourses(), objFilter.OpenInNavigator = Reservations.BrowseFilter.OpenNavigatorMode.CourseDates)
                End Select
            Else
                Select Case CType(mcbBrowse.SelectedValue, Constants.BrowseType)
                    Case Constants.BrowseType.CourseDateOnly, Constants.BrowseType.CourseSpaceOnly
                        frmCurrent = New frmSetCourseFinalExamSettings(CType(cboDomainAdvanced.SelectedValue, Integer), GetSelectedCourses(), (CInt(mcbBrowse.SelectedValue) = Constants.BrowseType.CourseDateOnly))

                    Case Else
                        frmCurrent = New frmSetCourseFinalExamSettings(CType(cboDomainAdvanced.SelectedValue, Integer), GetSelectedCourses(), objFilter.OpenInNavigator = Reservations.BrowseFilter.OpenNavigatorMode.CourseDates)
                End Select
            End If

            frmCurrent.MdiParent = Me.MdiParent
            frmCurrent.Show()

        Catch ex As Exception
            ErrorHandler(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Works like SetPreferences but passes no domain. The flag again marks whether the IDs are
    ''' Course Dates IDs, and it depends on the browse type and navigator mode regardless of Mode.
    ''' </summary>
    Private Sub ClearPreferences()
        ' Will clear department preferences.

        ' default to domain level if no campus term is picked.
        ' currently disabling SetPreferences button if term not selected.

        Try

            Dim frmCurrent As frmClearCoursePreferences

            If gvData.SelectedRowsCount = 0 Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)

            Select Case CType(mcbBrowse.SelectedValue, Constants.BrowseType)
                Case Constants.BrowseType.CourseDateOnly, Constants.BrowseType.CourseSpaceOnly
                    frmCurrent = New frmClearCoursePreferences(GetSelectedCourses(), (CInt(mcbBrowse.SelectedValue) = Constants.BrowseType.CourseDateOnly))

                Case Else
                    frmCurrent = New frmClearCoursePreferences(GetSelectedCourses(), objFilter.OpenInNavigator = Reservations.BrowseFilter.OpenNavigatorMode.CourseDates)
            End Select

            frmCurrent.MdiParent = Me.MdiParent
            frmCurrent.Show()

        Catch ex As Exception
            ErrorHandler(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Central refresh for domain and term state. It reads the domain from the combo that matches
    ''' Mode, sets the TermDomainID field, reloads both term lists and the instructor, subject,
    ''' scenario and unit lists, and adds or removes the campus term field, plus the subject and
    ''' unit fields in quick mode. It then sets the menu states, the scenario combos and the
    ''' ScenarioID, Scenario and Published values, and finally refreshes the filter view and the New
    ''' Course state.
    ''' </summary>
    Private Sub SetDomain()
        ' Changes combo boxes and filter fields to those in the selected Campus Domain.

        Try

            Dim intDomainID As Integer
            Dim strDomain As String

            If mode = Reservations.frmBrowse.BrowseFilterMode.QuickMode Then
                If cboDomain.CheckValueSelected = Constants.EMSIDNothing Then
                    cboDomain.SelectedIndex = 0
                End If
                intDomainID = CInt(cboDomain.SelectedValue)
                strDomain = cboDomain.Text
            Else
                If cboDomainAdvanced.CheckValueSelected = Constants.EMSIDNothing Then
                    cboDomainAdvanced.SelectedIndex = 0
                End If
                intDomainID = CInt(cboDomainAdvanced.SelectedValue)
                strDomain = cboDomainAdvanced.Text
            End If

            ' Stored as the user's default domain, the value Load selects for public users.
            Variables.TELLERAUser.DefaultDomainID = intDomainID

            Dim strTerm As String
            Dim intTerm As Integer
            Dim intSelectedInstructor As Integer
            Dim objBrowseField As Reservations.BrowseField
            Dim dvTerm As DataRowView
            Dim intUnit As Integer


            ' Only one TermDomainID field exists. It is created on the first call and marked
            ' advanced, then re-pointed to the selected domain on each later call.
            objBrowseField = BrowseFilter.FindField(Constants.BrowseFieldType.[TermDomainID], True)
            If objBrowseField Is Nothing Then
                ' If no domain filter exists, add new one
                objBrowseField = BrowseFilter.AddField(New Reservations.BrowseFieldAcademic(BrowseFilter, Constants.BrowseFieldType.[TermDomainID], False), False)
                objBrowseField.AdvancedFilter = True
            End If
            objBrowseField.SetFilter(Nothing, intDomainID, Nothing, strDomain)

            ' Change Campus Terms to those in the selected domain
            strTerm = cboTerm.Text
            ' Each term list is loaded from its own domain combo, both in every mode, so a mode
            ' switch finds both lists current. The previous text is reapplied, and an empty text
            ' selects the user's default term instead. If that leaves nothing selected
            ' (EMSIDNothing), the combo goes to -1; for example, a term chosen in one domain that
            ' has no matching text in the new domain ends at -1, and the term field is removed
            ' below.
            cboTerm.DataSource = List.CampusTerms(CInt(cboDomain.SelectedValue), True, True, Variables.TELLERAUser.Type, Variables.TELLERAUser.AcademicType)
            If strTerm <> String.Empty Then
                cboTerm.Text = strTerm
            Else
                cboTerm.SelectedValue = Variables.TELLERAUser.DefaultDomainTermID
            End If

            If cboTerm.CheckValueSelected = Constants.EMSIDNothing Then
                cboTerm.SelectedValue = -1
            End If

            ' The instructor choice carries over to the new list. It is -1 on first load, before
            ' any DataSource exists, and otherwise the current selection. The list is built for
            ' cboTerm's term in both modes, and a value the reloaded list lacks falls back to -1.
            intSelectedInstructor = -1

            intTerm = CInt(cboTerm.SelectedValue)
            If cboInstructor.DataSource IsNot Nothing Then
                intSelectedInstructor = CInt(cboInstructor.SelectedValue)
            End If

            cboInstructor.DataSource = List.CampusInstructors(intTerm, True, True)
            cboInstructor.SelectedValue = intSelectedInstructor

            If cboInstructor.CheckValueSelected = Constants.EMSIDNothing Then
                cboInstructor.SelectedValue = -1
            End If

            ' Change Campus Terms to those in the selected domain
            strTerm = cboTermAdvanced.Text
            cboTermAdvanced.DataSource = List.CampusTerms(CInt(cboDomainAdvanced.SelectedValue), True, True, Variables.TELLERAUser.Type, Variables.TELLERAUser.AcademicType)
            If strTerm <> String.Empty Then
                cboTermAdvanced.Text = strTerm
            Else
                cboTermAdvanced.SelectedValue = Variables.TELLERAUser.DefaultDomainTermID
            End If

            If cboTermAdvanced.CheckValueSelected = Constants.EMSIDNothing Then
                cboTermAdvanced.SelectedValue = -1
            End If

            ' From here on, intTerm is the term of the combo that matches Mode, and it drives the
            ' term field, BrowseFilter.DomainTermID, the menus and the scenario logic.
            If Mode = Reservations.frmBrowse.BrowseFilterMode.QuickMode Then
                intTerm = cboTerm.CheckValueSelected
                strTerm = cboTerm.Text
            Else
                intTerm = cboTermAdvanced.CheckValueSelected
                strTerm = cboTermAdvanced.Text
            End If

            ' Update Campus Term ID filter

            objBrowseField = BrowseFilter.FindField(Constants.BrowseFieldType.[CampusTermDomainTermID], True)
            If intTerm <> -1 Then
                ' If Campus Term is chosen, add filter field
                If objBrowseField Is Nothing Then
                    objBrowseField = BrowseFilter.AddField(New Reservations.BrowseFieldAcademic(BrowseFilter, Constants.BrowseFieldType.[CampusTermDomainTermID], False), False)
                    objBrowseField.AdvancedFilter = True
                End If
                objBrowseField.SetFilter(Nothing, intTerm, Nothing, strTerm)
            Else
                ' -1 = No Campus Term selected
                ' If Campus Term filter has been set, remove it
                If Not objBrowseField Is Nothing Then
                    BrowseFilter.RemoveField(objBrowseField)
                End If
            End If

            ' update the global domainID variable
            BrowseFilter.DomainID = intDomainID
            ' BrowseFilter carries the domain and term IDs directly as well as in its fields, and
            ' the term ID may be -1 here when no term is chosen.
            BrowseFilter.DomainTermID = intTerm

            ' The subject list depends only on the domain and is reset to -1 on each call, so any
            ' earlier subject choice is dropped.
            cboSubject.DataSource = List.CampusSubjects(intDomainID, False, True)
            cboSubject.SelectedValue = -1


            ' Only quick mode syncs the subject and unit fields here, and in standard mode those
            ' fields are left as they are.
            If mode = Reservations.frmBrowse.BrowseFilterMode.QuickMode Then
                objBrowseField = BrowseFilter.FindField(Constants.BrowseFieldType.Subject_ID, True)
                If Not cboSubject.CheckValueSelected = -1 Then
                    If objBrowseField Is Nothing Then
                        objBrowseField = BrowseFilter.AddField(New Reservations.BrowseFieldAcademic(BrowseFilter, Constants.BrowseFieldType.Subject_ID, False), False)
                        objBrowseField.AdvancedFilter = True
                    End If

                    objBrowseField.SetFilter(Nothing, cboSubject.SelectedValue, Nothing, cboSubject.Text)
                Else
                    If Not objBrowseField Is Nothing Then
                        BrowseFilter.RemoveField(objBrowseField)
                    End If
                End If

            End If

            If mode = Reservations.frmBrowse.BrowseFilterMode.QuickMode Then
                dvTerm = CType(cboTerm.SelectedItem, DataRowView)
            Else
                dvTerm = CType(cboTermAdvanced.SelectedItem, DataRowView)
            End If

            cboScenario.Enabled = True
            cboScenarioAdvanced.Enabled = True

            ' The rules here differ from the term handler. For a term other than -1, preferences
            ' follow SetPreferences and CampusSetPreferences regardless of Published, the
            ' shared-space items follow CampusShareUnshareSpace alone, Unpublish needs a published
            ' term plus CampusPublish, and Unsync needs CampusPublish. No term row, or term -1,
            ' turns all of them off.
            If Not dvTerm Is Nothing Then
                If intTerm = -1 Then
                    mnuClearPreferences.Enabled = False
                    mnuSetPreferences.Enabled = False
                    mnuSharesSpace.Enabled = False
                    mnuUnshareSpace.Enabled = False
                    mnuUnpublishCourses.Enabled = False
                    mnuUnsyncCourses.Enabled = False

                    mnuChangeSharesSpaceParent.Enabled = False
                Else
                    If dvTerm("SetPreferences") <> 0 Then
                        mnuClearPreferences.Enabled = Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.[CampusSetPreferences])
                        mnuSetPreferences.Enabled = Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.[CampusSetPreferences])
                    Else
                        mnuClearPreferences.Enabled = False
                        mnuSetPreferences.Enabled = False
                    End If

                    mnuSharesSpace.Enabled = Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.[CampusShareUnshareSpace])
                    mnuUnshareSpace.Enabled = Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.[CampusShareUnshareSpace])
                    mnuChangeSharesSpaceParent.Enabled = Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.[CampusShareUnshareSpace])
                    mnuUnpublishCourses.Enabled = (dvTerm("Published") <> 0 AndAlso Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.[CampusPublish]))
                    mnuUnsyncCourses.Enabled = Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.[CampusPublish])
                End If
            Else
                mnuClearPreferences.Enabled = False
                mnuSetPreferences.Enabled = False
                mnuSharesSpace.Enabled = False
                mnuUnshareSpace.Enabled = False
                mnuUnpublishCourses.Enabled = False
                mnuUnsyncCourses.Enabled = False
                mnuChangeSharesSpaceParent.Enabled = False
            End If

            ' Change Campus Scenarios to those in the selected term
            cboScenario.DataSource = List.CampusScenarios(CInt(cboTerm.SelectedValue), True)
            cboScenarioAdvanced.DataSource = List.CampusScenarios(CInt(cboTermAdvanced.SelectedValue), True)

            ' Scenario rules for the combo that matches Mode. Term -1 forces scenario 0 and locks
            ' the combo, and so does a published term. An unpublished term selects its own
            ' ScenarioID and leaves the combo editable; for example, a term row with Published 0
            ' and ScenarioID 7 selects scenario 7, and ScenarioID becomes 7 below.
            If mode = Reservations.frmBrowse.BrowseFilterMode.QuickMode Then
                If intTerm = -1 Then
                    cboScenario.SelectedValue = 0
                    cboScenario.Enabled = False
                Else
                    cboScenario.Enabled = True
                    If Not dvTerm Is Nothing Then
                        Published = dvTerm("Published")
                        ' Published is assigned only on this path, so with term -1 it keeps its
                        ' earlier value.
                        If dvTerm("Published") <> 0 Then
                            cboScenario.SelectedValue = 0
                            cboScenario.Enabled = False
                        Else
                            cboScenario.SelectedValue = dvTerm("ScenarioID")
                        End If
                    Else
                        Published = False
                        cboScenario.SelectedValue = 0
                    End If
                End If

                ' dvTerm is reused for the scenario row, and the Active Scenario label shows when
                ' that row's Active Scenario column is non-empty.
                dvTerm = CType(cboScenario.SelectedItem, DataRowView)
                If Not dvTerm Is Nothing AndAlso dvTerm("Active Scenario") <> String.Empty Then
                    lblActiveScenario.Visible = True
                Else
                    lblActiveScenario.Visible = False
                End If

                ScenarioID = CInt(cboScenario.SelectedValue)
                Scenario = cboScenario.Text
            Else
                If intTerm = -1 Then
                    cboScenarioAdvanced.SelectedValue = 0
                    cboScenarioAdvanced.Enabled = False
                Else
                    cboScenarioAdvanced.Enabled = True
                    If Not dvTerm Is Nothing Then
                        Published = dvTerm("Published")
                        If dvTerm("Published") <> 0 Then
                            cboScenarioAdvanced.SelectedValue = 0
                            cboScenarioAdvanced.Enabled = False
                        Else
                            cboScenarioAdvanced.SelectedValue = dvTerm("ScenarioID")
                        End If
                    Else
                        Published = False
                        cboScenarioAdvanced.SelectedValue = 0
                    End If
                End If

                dvTerm = CType(cboScenarioAdvanced.SelectedItem, DataRowView)
                If Not dvTerm Is Nothing AndAlso dvTerm("Active Scenario") <> String.Empty Then
                    lblActiveScenarioAdvanced.Visible = True
                Else
                    lblActiveScenarioAdvanced.Visible = False
                End If

                ScenarioID = CInt(cboScenarioAdvanced.SelectedValue)
                Scenario = cboScenarioAdvanced.Text
            End If

            ' The unit choice carries over like the instructor: the user's AcademicUnitID on first
            ' load, otherwise the current selection. A value the reloaded list lacks falls back to
            ' index 0.
            If cboUnit.DataSource Is Nothing Then
                intUnit = Variables.TELLERAUser.AcademicUnitID
            Else
                intUnit = CInt(cboUnit.SelectedValue)
            End If

            cboUnit.DataSource = List.CampusUnits(intDomainID, False, True)
            cboUnit.SelectedValue = intUnit

            If cboUnit.CheckValueSelected = Constants.EMSIDNothing Then
                cboUnit.SelectedIndex = 0
            End If

            If mode = Reservations.frmBrowse.BrowseFilterMode.QuickMode Then
                objBrowseField = BrowseFilter.FindField(Constants.BrowseFieldType.Unit_ID, True)

                If Not cboUnit.CheckValueSelected = -1 Then
                    If objBrowseField Is Nothing Then
                        objBrowseField = BrowseFilter.AddField(New Reservations.BrowseFieldAcademic(BrowseFilter, Constants.BrowseFieldType.Unit_ID, False), False)
                        objBrowseField.AdvancedFilter = True
                    End If

                    objBrowseField.SetFilter(Nothing, cboUnit.SelectedValue, Nothing, cboUnit.Text)
                Else
                    If Not objBrowseField Is Nothing Then
                        BrowseFilter.RemoveField(objBrowseField)
                    End If
                End If
            End If

            ' Refreshes the simple filter view once all fields are rebuilt, then re-evaluates New
            ' Course and New Section for the resulting term.
            MyBase.SetFilterSimple()

            SetNewCourse()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps one preferences criterion in step with cboPreferencesExist, where -1 means none.
    ''' Course-space browses use a Setup_Exists field and every other browse type a
    ''' Preferences_Exist field. Each field is created once and reused.
    ''' </summary>
    Private Sub SetPreferencesExist()
        ' Search for courses/course-dates/reservations by terms based on whether
        ' departmental preferences have been set for the chosen term.

        Try

            Dim objBrowseField As Reservations.BrowseField


            If CInt(mcbBrowse.SelectedValue) = Constants.BrowseType.CourseSpaceOnly Then
                objBrowseField = BrowseFilter.FindField(Constants.BrowseFieldType.Setup_Exists, True)
                If Not cboPreferencesExist.CheckValueSelected = -1 Then
                    If objBrowseField Is Nothing Then
                        objBrowseField = BrowseFilter.AddField(New Reservations.BrowseFieldAcademic(BrowseFilter, Constants.BrowseFieldType.Setup_Exists, False), False)
                        objBrowseField.AdvancedFilter = True
                    End If
                    objBrowseField.SetFilter(Nothing, cboPreferencesExist.SelectedValue, Nothing, cboPreferencesExist.Text)
                Else
                    If Not objBrowseField Is Nothing Then
                        BrowseFilter.RemoveField(objBrowseField)
                    End If
                End If
            Else

                objBrowseField = BrowseFilter.FindField(Constants.BrowseFieldType.Preferences_Exist, True)
                If Not cboPreferencesExist.CheckValueSelected = -1 Then
                    If objBrowseField Is Nothing Then
                        objBrowseField = BrowseFilter.AddField(New Reservations.BrowseFieldAcademic(BrowseFilter, Constants.BrowseFieldType.Preferences_Exist, False), False)
                        objBrowseField.AdvancedFilter = True
                    End If

                    objBrowseField.SetFilter(Nothing, cboPreferencesExist.SelectedValue, Nothing, cboPreferencesExist.Text)
                Else
                    If Not objBrowseField Is Nothing Then
                        BrowseFilter.RemoveField(objBrowseField)
                    End If
                End If
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens frmNewCourse modally for the term that matches Mode, passing its DomainTermID, ID,
    ''' Start Date and EndDate. SetNewCourse enables the menu item only for a term row with
    ''' DefineEditCourses, so a term row is expected; without one, the row access throws and
    ''' ErrorHandler receives the exception.
    ''' </summary>
    Private Sub CreateCourse()
        ' Will create a new course.  Course Preferences must be already set first.

        Try

            Dim dvTerm As DataRowView

            If mode = Reservations.frmBrowse.BrowseFilterMode.QuickMode Then
                dvTerm = CType(cboTerm.SelectedItem, DataRowView)
            Else
                dvTerm = CType(cboTermAdvanced.SelectedItem, DataRowView)
            End If

            Dim frmCurrent As New frmNewCourse(CInt(dvTerm("DomainTermID")), CInt(dvTerm("ID")), CDate(dvTerm("Start Date")), CDate(dvTerm("EndDate")))

            ' Only an OK result reports success and reloads the grid through GetDataClick, and the
            ' dialog is disposed whatever the result.
            If frmCurrent.ShowDialog(Me.MdiParent) = Windows.Forms.DialogResult.OK Then
                MessageBox.Show("Course successfully created.", "New Course", MessageBoxButtons.OK, MessageBoxIcon.Information)
                GetDataClick()
            End If

            frmCurrent.Dispose()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Creates a section of the focused row's course. The Course is loaded by the row's Course ID
    ''' and passed to frmNewCourse with the current term's values, and an OK result reloads the grid
    ''' through MyBase.GetData. Only the focused row counts, which matches gvData_SelectionChanged
    ''' enabling New Section for a single row.
    ''' </summary>
    Private Sub CreateSection()
        ' Will create a new section. 

        Try

            Dim drCurrent As DataRow
            Dim dvTerm As DataRowView
            Dim objCourse As Course

            If gvData.SelectedRowsCount = 0 Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)

            drCurrent = gvData.GetFocusedDataRow()
            objCourse = New Course
            objCourse.Load(CInt(drCurrent.Item("Course ID")))

            If Mode = Reservations.frmBrowse.BrowseFilterMode.QuickMode Then
                dvTerm = CType(cboTerm.SelectedItem, DataRowView)
            Else
                dvTerm = CType(cboTermAdvanced.SelectedItem, DataRowView)
            End If

            Dim frmCurrent As New frmNewCourse(CInt(dvTerm("DomainTermID")), CInt(dvTerm("ID")), CDate(dvTerm("Start Date")), CDate(dvTerm("EndDate")), objCourse)

            If frmCurrent.ShowDialog(Me.MdiParent) = Windows.Forms.DialogResult.OK Then
                MessageBox.Show("Course successfully created.", "New Course", MessageBoxButtons.OK, MessageBoxIcon.Information)
                MyBase.GetData()
            End If

            frmCurrent.Dispose()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' New Course and New Section need a term row whose DefineEditCourses is non-zero, and each is
    ''' then enabled by its own right, CampusAddNewCourses or CampusAddNewSections.
    ''' gvData_SelectionChanged later narrows New Section to a single row that is not a group row.
    ''' </summary>
    Private Sub SetNewCourse()
        ' Enables/disables NewCourse menu item depending on whether a term is
        ' chosen and whether NewCourse is enabled in the setup tables.

        Try

            Dim dvTerm As DataRowView

            If Mode = Reservations.frmBrowse.BrowseFilterMode.QuickMode Then
                dvTerm = CType(cboTerm.SelectedItem, DataRowView)
            Else
                dvTerm = CType(cboTermAdvanced.SelectedItem, DataRowView)
            End If

            If Not dvTerm Is Nothing Then
                If dvTerm("DefineEditCourses") <> 0 Then
                    mnuNewCourse.Enabled = Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.[CampusAddNewCourses])
                    mnuNewSection.Enabled = Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.[CampusAddNewSections])
                Else
                    mnuNewCourse.Enabled = False
                    mnuNewSection.Enabled = False
                End If
            Else
                mnuNewCourse.Enabled = False
                mnuNewSection.Enabled = False
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Functions.CampusShareSpace does the sharing, given the term, domain, published flag and
    ''' grid. When it returns True, the crosslistings that List.CampusCrosslistings returns for the
    ''' focused row's course are marked reviewed and the data is refreshed; False changes nothing
    ''' here.
    ''' </summary>
    Private Sub ShareSpace()
        ' Attaches courses as crosslistings so that they share the same space.
        ' Can crosslist courses essentially anywhere in Campus since we know the term, scenario, and domain.

        Try

            Dim dvTerm As DataRowView
            Dim intDomainID As Integer

            If mode = Reservations.frmBrowse.BrowseFilterMode.QuickMode Then
                dvTerm = CType(cboTerm.SelectedItem, DataRowView)
                intDomainID = cboDomain.SelectedValue
            Else
                dvTerm = CType(cboTermAdvanced.SelectedItem, DataRowView)
                intDomainID = cboDomainAdvanced.SelectedValue
            End If

            If Reservations.Functions.CampusShareSpace(CInt(dvTerm("DomainTermID")), intDomainID, CInt(dvTerm("ID")), CBool(dvTerm("Published")), gvData) Then
                MarkCrosslistingsAsReviewed(CInt(dvTerm("DomainTermID")), CInt(gvData.GetFocusedDataRow()("Course ID")))
                RefreshData()
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub UnshareSpace()
        ' Unshares the space of the selected courses.
        ' Note that a group of courses can be unshared at once and they will be specified.
        ' Browse removes/separates the crosslistings even if the courses are located within
        ' different terms, since the admin role and department preferences are two distinctly
        ' different things and crosslistings from different terms and scenarios must be handled.

        Try

            Dim dvTerm As DataRowView
            ' IDs to mark reviewed after unsharing, kept without duplicates.
            Dim lIDList As New List(Of Integer)
            Dim intID As Integer


            If Mode = Reservations.frmBrowse.BrowseFilterMode.QuickMode Then
                dvTerm = CType(cboTerm.SelectedItem, DataRowView)
            Else
                dvTerm = CType(cboTermAdvanced.SelectedItem, DataRowView)
            End If

            ' If Campus determines that the crosslistings share space, the crosslisting of the
            ' course group shall be destroyed.
            For Each intCurrentlyChecked As Integer In gvData.GetSelectedRows()
                ' Each selected data row is expanded to its crosslisting group before the unshare
                ' call, so the reviewed mark covers the groups as they stood. A course already in
                ' the list is not looked up again. For example, selecting courses 10 and 11, where
                ' the lookup for 10 returns 11 and 12, gives [10, 11, 12] and skips the lookup for
                ' 11.
                If Not gvData.IsGroupRow(intCurrentlyChecked) AndAlso gvData.IsValidRowHandle(intCurrentlyChecked) AndAlso Not lIDList.Contains(CInt(gvData.GetRowCellDisplayText(intCurrentlyChecked, "Course ID"))) Then
                    For Each drvOpenCourse As DataRowView In List.CampusCrosslistings(CInt(dvTerm("DomainTermID")), CInt(gvData.GetRowCellDisplayText(intCurrentlyChecked, "Course ID")))
                        ' A selected course's own ID is added only inside this loop, so a course
                        ' whose lookup returns no rows is not added at all.
                        If Not lIDList.Contains(CInt(gvData.GetRowCellDisplayText(intCurrentlyChecked, "Course ID"))) Then
                            lIDList.Add(CInt(gvData.GetRowCellDisplayText(intCurrentlyChecked, "Course ID")))
                        End If

                        intID = CInt(drvOpenCourse("ID"))

                        ' Add all of its crosslistings to remove list
                        If Not lIDList.Contains(intID) Then
                            lIDList.Add(intID)
                        End If
                    Next
                End If
            Next

            ' Unsharing works from the grid selection itself, and only when it returns True are
            ' the gathered IDs marked reviewed and the data refreshed.
            If Reservations.Functions.CampusUnshareSpace(CInt(dvTerm("DomainTermID")), CBool(dvTerm("Published")), gvData) Then
                MarkCrosslistingsAsReviewed(CInt(dvTerm("DomainTermID")), lIDList)
                RefreshData()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub UnpublishCourses()
        Try
            If gvData.SelectedRowsCount = 0 Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            If MessageBox.Show("Are you sure you want to Unpublish the selected Courses?", "Unpublish Selected Courses", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Exit Sub

            Dim objDataAccess As New Common.DataAccessComponent
            With objDataAccess
                Dim cmdCurrent As SqlClient.SqlParameterCollection = .ParameterCollection

                If CInt(mcbBrowse.SelectedValue) = Constants.BrowseType.CourseDateOnly Then
                    cmdCurrent.Add("@CourseDatesList", SqlDbType.Xml).Value = Common.Functions.GetIDsXML(GetSelectedCourses(), "CourseDates")
                Else
                    cmdCurrent.Add("@CourseList", SqlDbType.Xml).Value = Common.Functions.GetIDsXML(GetSelectedCourses(), "Courses")

                End If

                ' The data access component is disposed right after Execute. An exception from
                ' Execute skips the success message and the refresh and goes to ErrorHandler.
                .Execute("tellera_CAM_UnPublish_SelectedCourses", cmdCurrent)

                .Dispose()

                cmdCurrent = Nothing
            End With

            MessageBox.Show("Selected Courses have been Unpublished successfully.", "Unpublish Selected Courses", MessageBoxButtons.OK, MessageBoxIcon.Information)

            RefreshData()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same prompt, XML parameter choice and refresh as UnpublishCourses, calling the unsync stored
    ''' procedure instead.
    ''' </summary>
    Private Sub UnsyncCourses()
        Try
            If gvData.SelectedRowsCount = 0 Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            If MessageBox.Show("Are you sure you want to Unsync the selected Courses?", "Unsync Selected Courses", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Exit Sub

            Dim objDataAccess As New Common.DataAccessComponent
            With objDataAccess
                Dim cmdCurrent As SqlClient.SqlParameterCollection = .ParameterCollection

                If CInt(mcbBrowse.SelectedValue) = Constants.BrowseType.CourseDateOnly Then
                    cmdCurrent.Add("@CourseDatesList", SqlDbType.Xml).Value = Common.Functions.GetIDsXML(GetSelectedCourses(), "CourseDates")
                Else
                    cmdCurrent.Add("@CourseList", SqlDbType.Xml).Value = Common.Functions.GetIDsXML(GetSelectedCourses(), "Courses")

                End If

                .Execute("tellera_CAM_Unsync_SelectedCourses", cmdCurrent)

                .Dispose()

                cmdCurrent = Nothing
            End With

            MessageBox.Show("Selected Courses have been deleted successfully.", "Unsync Selected Courses", MessageBoxButtons.OK, MessageBoxIcon.Information)

            RefreshData()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Returns one ID per selected data row, skipping group rows and invalid handles: Course Dates
    ''' ID for CourseDateOnly, Course ID for CourseSpaceOnly, and for other types Course Dates ID
    ''' only when the query opens in the CourseDates navigator. The IDs come from the cells' display
    ''' text, so text that CInt cannot convert throws to the caller, and an empty selection returns
    ''' an empty list.
    ''' </summary>
    Private Function GetSelectedCourses() As List(Of Integer)
        GetSelectedCourses = New List(Of Integer)

        For Each i As Integer In gvData.GetSelectedRows()
            If Not gvData.IsGroupRow(i) AndAlso gvData.IsValidRowHandle(i) Then
                Select Case CType(mcbBrowse.SelectedValue, Constants.BrowseType)
                    Case Constants.BrowseType.CourseDateOnly
                        GetSelectedCourses.Add(CInt(gvData.GetRowCellDisplayText(i, "Course Dates ID")))
                    Case Constants.BrowseType.CourseSpaceOnly
                        GetSelectedCourses.Add(CInt(gvData.GetRowCellDisplayText(i, "Course ID")))
                    Case Else
                        If Me.objFilter.OpenInNavigator = Reservations.BrowseFilter.OpenNavigatorMode.CourseDates Then
                            GetSelectedCourses.Add(CInt(gvData.GetRowCellDisplayText(i, "Course Dates ID")))
                        Else
                            GetSelectedCourses.Add(CInt(gvData.GetRowCellDisplayText(i, "Course ID")))
                        End If
                End Select
            End If
        Next
    End Function

    ''' <summary>
    ''' Looks up the focused row's SIS ID in tblCampusCourseDates for course-date browses and in
    ''' tblCampusCourse otherwise, then shows it in frmSISID. The ID is appended as the Integer
    ''' produced by CInt. A missing row, or a Null or empty SISID, ends in the 'does not exist'
    ''' message instead of the dialog.
    ''' </summary>
    Private Sub GetSISID()
        Try
            Dim objDA As New Common.DataAccessComponent
            Dim drReader As DataTableReader
            Dim strSISID As String = String.Empty

            If CInt(mcbBrowse.SelectedValue) = Constants.BrowseType.CourseDateOnly Then
                drReader = objDA.ExecuteReader("SELECT SISID FROM dbo.tblCampusCourseDates WHERE ID = " & CInt(gvData.GetFocusedDataRow.Item("Course Dates ID")))
            Else
                drReader = objDA.ExecuteReader("SELECT SISID FROM dbo.tblCampusCourse WHERE ID = " & CInt(gvData.GetFocusedDataRow.Item("Course ID")))
            End If


            If drReader.Read Then
                strSISID = CStr(Nz(drReader.Item("SISID"), String.Empty))
            End If

            drReader.Close()
            drReader = Nothing

            objDA.Dispose()
            objDA = Nothing

            If strSISID = String.Empty Then
                Throw New Exception("SIS ID does not exist for this record.", Variables.TELLERAException)
            End If

            Dim frmCurrent As New frmSISID
            frmCurrent.SISID = strSISID
            frmCurrent.ShowDialog(MdiParent)
            frmCurrent.Dispose()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Functions.ChangeSharesSpaceParent does the work for the current term and grid. On success,
    ''' the focused row's course crosslistings are marked reviewed and the data refreshed, as in
    ''' ShareSpace.
    ''' </summary>
    Private Sub ChangeParent()
        Try
            Dim dvTerm As DataRowView

            If mode = Reservations.frmBrowse.BrowseFilterMode.QuickMode Then
                dvTerm = CType(cboTerm.SelectedItem, DataRowView)
            Else
                dvTerm = CType(cboTermAdvanced.SelectedItem, DataRowView)
            End If

            If Reservations.Functions.ChangeSharesSpaceParent(CInt(dvTerm("DomainTermID")), CBool(dvTerm("Published")), gvData) Then
                MarkCrosslistingsAsReviewed(CInt(dvTerm("DomainTermID")), CInt(gvData.GetFocusedDataRow()("Course ID")))
                RefreshData()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub MarkCrosslistingsAsReviewed(ByVal intDomainTermID As Integer, ByVal gintIDs As List(Of Integer))
        Try
            With New Common.DataAccessComponent
                Dim cmdCurrent As SqlClient.SqlParameterCollection = .ParameterCollection
                cmdCurrent.Add("@CourseList", SqlDbType.Xml).Value = Common.Functions.GetIDsXML(gintIDs, "Courses")
                .Execute("tellera_CAM_PostPublishCrosslistingsMarkAsReviewed", cmdCurrent)
                .Dispose()
                cmdCurrent = Nothing
            End With
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Expands one course into the IDs that List.CampusCrosslistings returns for it within the
    ''' domain term and passes them to the list overload; an empty result sends an empty list.
    ''' </summary>
    Private Sub MarkCrosslistingsAsReviewed(ByVal intDomainTermID As Integer, ByVal intCourseID As Integer)
        Try
            Dim dvCrosslistings As DataView = List.CampusCrosslistings(intDomainTermID, intCourseID)
            Dim lIDList As New List(Of Integer)
            For Each drvOpenCourse As DataRowView In dvCrosslistings
                lIDList.Add(CInt(drvOpenCourse("ID")))
            Next

            MarkCrosslistingsAsReviewed(intDomainTermID, lIDList)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Course-date browses get 'Course Dates' captions for Unsync and Unpublish, and all other
    ''' types get 'Courses'. The shared-space items, their separators and Unsync are visible only
    ''' for CourseSpaceOnly and CourseDateOnly browses. Unpublish keeps the visibility Load gave it.
    ''' </summary>
    Private Sub SetUnsyncButtons()
        Try
            If CInt(mcbBrowse.SelectedValue) = Constants.BrowseType.CourseDateOnly Then
                mnuUnsyncCourses.Text = "Unsync Selected Course Dates"
                mnuUnpublishCourses.Text = "Unpublish Selected Course Dates"
            Else
                mnuUnsyncCourses.Text = "Unsync Selected Courses"
                mnuUnpublishCourses.Text = "Unpublish Selected Courses"
            End If

            If CInt(mcbBrowse.SelectedValue) <> Constants.BrowseType.CourseSpaceOnly AndAlso CInt(mcbBrowse.SelectedValue) <> Constants.BrowseType.CourseDateOnly Then
                mnuCourseSplitter.Visible = False
                mnuSharesSpace.Visible = False
                mnuChangeSharesSpaceParent.Visible = False
                mnuUnshareSpace.Visible = False

                mnuCourseSplitter3.Visible = False
                mnuUnsyncCourses.Visible = False
            Else
                mnuCourseSplitter.Visible = True
                mnuSharesSpace.Visible = True
                mnuChangeSharesSpaceParent.Visible = True
                mnuUnshareSpace.Visible = True

                mnuCourseSplitter3.Visible = True
                mnuUnsyncCourses.Visible = True
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
