' Lists the campus scenarios of one domain and term, and launches the actions that work on the
' selected scenario. The domain combo drives the term combo, and either change calls FillList,
' which reaches GetListData to load the term's scenarios sorted by Description. Optimize,
' Preassign, Resolve and Copy open other forms for the grid's current row. The print menu shown by
' Print fills rptOptimized and the preference reports from stored procedures through the base
' form's Report, ReportDataSource and RunReport. The blnRefresh flag links Optimize to the
' Activated handler, so the list is reloaded when the user comes back to this form.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class frmScenarioBrowse
    ''' <summary>
    ''' Set by Optimize after it opens its follow-up forms; the next Activated event clears it,
    ''' reloads the list and reselects the row that was current.
    ''' </summary>
    Private blnRefresh As Boolean

    Private Sub cboDomain_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDomain.SelectionChangeCommitted, cboDomain.SelectedValueValidated
        Try


            ' The current term ID is saved before rebinding so the same term stays selected when
            ' the new domain offers it. FillList then reloads the grid, and GetListData handles a
            ' missing term selection by listing for ID 0 and disabling New.
            Dim intTermID As Integer = Me.cboTerm.SelectedValue
            Me.cboTerm.DataSource = List.CampusTerms(Me.cboDomain.SelectedValue, False, False, Variables.TELLERAUser.Type, Variables.TELLERAUser.AcademicType)
            Me.cboTerm.SelectedValue = intTermID
            FillList()

        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Sub

    Private Sub frmScenarioBrowse_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            ' The flag is cleared first, so the reload happens once per Optimize and not on every
            ' later activation.
            If Me.blnRefresh Then
                Me.blnRefresh = False

                ' The ID is read before FillList rebinds the grid, because the rebind changes the
                ' current row; a zero ID skips reselection.
                Dim intID As Integer = Me.dgvBrowse.RowSelected.Cells("ID").Value
                Me.FillList()
                If intID <> 0 Then Me.dgvBrowse.SelectItem(intID)
            End If

        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Sub

    Private Sub dgvBrowse_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvBrowse.SelectionChanged
        Try
            If Not Me.dgvBrowse.RowSelected Is Nothing Then
                ' A row whose Locked value is nonzero cannot be preassigned or optimized, whatever
                ' the user's rights. Otherwise, and also when no row is selected, each button
                ' follows its own security process.
                If Me.dgvBrowse.RowSelected.Cells("Locked").Value <> 0 Then
                    Me.btnPreassign.Enabled = False
                    Me.btnOptimize.Enabled = False
                Else
                    Me.btnPreassign.Enabled = Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.[CampusPreassignScenarios])
                    Me.btnOptimize.Enabled = Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.CAMOptimize)
                End If
            Else
                Me.btnPreassign.Enabled = Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.[CampusPreassignScenarios])
                Me.btnOptimize.Enabled = Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.CAMOptimize)
            End If

        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnOptimize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptimize.Click
        Optimize()
    End Sub
    Private Sub mnuScenario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuScenario.Click
        PrintScenario()
    End Sub
    Private Sub mnuExceptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExceptions.Click
        PrintExceptions()
    End Sub
    Private Sub btnResolve_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResolve.Click
        ResolveScenario()
    End Sub
    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        CopyScenario()
    End Sub
    Private Sub cboTerm_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTerm.SelectionChangeCommitted, cboTerm.SelectedValueValidated
        Me.FillList()
    End Sub
    Private Sub mnuList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuList.Click
        PrintScenarioList()
    End Sub
    Private Sub mnuUnaddressedPreferences_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUnaddressedPreferences.Click
        PrintUnaddressedPreferences()
    End Sub
    Private Sub mnuPreferencesSummary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPreferencesSummary.Click
        PrintPreferencesSummary()
    End Sub
    Private Sub btnPreassign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreassign.Click
        Preassign()
    End Sub
    Private Sub frmScenarioBrowse_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvBrowse.KeyDown, MyClass.KeyDown
        Try
            ' The Ctrl+Shift+P and Ctrl+Shift+O shortcuts exist only when OBBEVODomain is set. They
            ' run the same actions with DoNotSync = True. The handler is wired to both the grid
            ' and the form.
            If DataAccessComponent.OBBEVODomain Then
                If e.Shift AndAlso e.Control AndAlso e.KeyCode = Keys.P Then
                    Preassign(True) ' Do not synch
                ElseIf e.Shift AndAlso e.Control AndAlso e.KeyCode = Keys.O Then
                    Optimize(True) ' Do not sync
                End If
            End If

        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Sub

#Region " Public Overrides "

    ''' <summary>
    ''' Configures the base browse form with its object type, project and list name before binding
    ''' the domain combo. Administrators start on their default domain and other users on their own
    ''' domain.
    ''' </summary>
    Protected Overrides Sub SetObjects()
        MyBase.SetObjects()
        Me.TELLERAObject = New Scenario
        Me.Project = Common.BaseObjects.BrowseForm.BrowseProject.CAM
        Me.ListType = "Scenarios"
        Me.HideViewOptions = True
        Me.cboDomain.DataSource = List.CampusDomains(False)

        ' Initialize the form with the selected domain
        If Variables.TELLERAUser.Type = Constants.UserType.Administrator Then
            Me.cboDomain.SelectedValue = Variables.TELLERAUser.DefaultDomainID
        Else
            Me.cboDomain.SelectedValue = Variables.TELLERAUser.DomainID
        End If

        ' Select first value in the case where the user's
        ' last selected domain has been made inactive.
        If Me.cboDomain.CheckValueSelected = Constants.EMSIDNothing Then
            Me.cboDomain.SelectedIndex = 0
        End If

        ' Fill term combobox according to the default term of the selected domain
        Me.cboTerm.DataSource = List.CampusTerms(Me.cboDomain.SelectedValue, False, False, Variables.TELLERAUser.Type, Variables.TELLERAUser.AcademicType)

        ' Walks the term view to pick the row whose DomainTermID matches the user's default term;
        ' if none matches, the CheckValueSelected test below finds nothing selected and the first
        ' term is used.
        Dim drv As DataRowView
        For Each drv In CType(Me.cboTerm.DataSource, DataView)
            If drv("DomainTermID") = Variables.TELLERAUser.DefaultDomainTermID Then
                Me.cboTerm.SelectedItem = drv
                Exit For
            End If
        Next

        If Me.cboTerm.CheckValueSelected = Constants.EMSIDNothing Then
            Me.cboTerm.SelectedIndex = 0
        End If

        ' The domain can be changed only by administrators or by users holding the
        ' CampusAllowDomainSelection right.
        If (Not Variables.TELLERAUser.Type = Constants.UserType.Administrator AndAlso Not Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.[CampusAllowDomainSelection])) Then
            Me.lblDomain.Enabled = False
            Me.cboDomain.Enabled = False
        End If

        'Allow the standard print button to print even though we're disabling the edit, delete, and print buttons for some customers.
        Me.btnPrint.ContextMenu = Me.ctxPrint

    End Sub

    ''' <summary>
    ''' The domain label takes the singular domain title from the application settings.
    ''' </summary>
    Protected Overrides Sub SetLabels()
        MyBase.SetLabels()
        Me.lblDomain.Text = Variables.TELLERASettings.DomainTitleSingular
    End Sub

    ''' <summary>
    ''' The print button opens ctxPrint just under its bottom-left corner instead of printing
    ''' directly; each menu item then calls its own print method.
    ''' </summary>
    Protected Overrides Sub Print()
        Me.ctxPrint.Show(Me, New Point(Me.btnPrint.Left, Me.btnPrint.Top + Me.btnPrint.Height))
    End Sub
    ''' <summary>
    ''' A fresh Scenario is placed in TELLERAObject before the base EditItem runs, and the edit form
    ''' opens only when the base call returns True.
    ''' </summary>
    Protected Overrides Function EditItem() As Boolean
        Me.TELLERAObject = New Scenario()
        If MyBase.EditItem() Then Me.OpenItem(New frmScenarioEdit(CType(Me.TELLERAObject, Scenario)))
    End Function
    Protected Overrides Sub NewItem()
        Try
            Dim drv As DataRowView = Me.cboTerm.SelectedItem
            ' A new scenario takes the selected term's DomainTermID and the selected domain, and
            ' Load is called with ID 0 before the edit form receives the object.
            Me.TELLERAObject = New Scenario(drv("DomainTermID"), Me.cboDomain.SelectedValue)
            Me.TELLERAObject.Load(0)
            Me.OpenItem(New frmScenarioEdit(CType(Me.TELLERAObject, Scenario)))

        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' With a term selected, the scenarios for its DomainTermID are listed and New is enabled for
    ''' users holding either the optimize or the preassign right. With no term, ID 0 is used and New
    ''' is disabled; either way the view is sorted by Description.
    ''' </summary>
    Protected Overrides Function GetListData() As DataView
        Dim drv As DataRowView = Me.cboTerm.SelectedItem
        If Not drv Is Nothing Then
            GetListData = List.CampusScenarios(drv("DomainTermID"), False)
            Me.btnNew.Enabled = (Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.CAMOptimize) OrElse Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.[CampusPreassignScenarios]))
        Else
            GetListData = List.CampusScenarios(0, False)
            Me.btnNew.Enabled = False
        End If
        GetListData.Sort = "Description"
    End Function
#End Region

#Region " Scenarios "

    Private Sub Preassign()
        Preassign(False)
    End Sub
    ''' <summary>
    ''' The progress dialog is modal, so the resolve form opens only after the run ends, and only if
    ''' the course sync reported success.
    ''' </summary>
    Private Sub Preassign(ByVal blnDoNotSync As Boolean)
        Try
            If Not ItemSelected() Then Exit Sub

            Dim drv As DataRowView = Me.cboTerm.SelectedItem

            If MessageBox.Show("Preassigning will set this Term to Read Only. Is it OK to continue?", "Optimize", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            'Run the optimization without presolving first. Sets the term to read-only/locked.
            Dim frmOptimizeRun As New frmOptimizeProgress(Me.dgvBrowse.RowSelected.Cells(Me.dgvBrowse.ColumnsVisible).Value, drv("DomainTermID"), drv("SISID"), False, True)
            frmOptimizeRun.DoNotSync = blnDoNotSync
            Dim errors As String = String.Empty
            frmOptimizeRun.ShowDialog(Me.MdiParent)
            If frmOptimizeRun.CourseSyncSuccessful Then
                'Run the preasignment and don't ask to preassign.
                Dim frmResolve As New frmScenarioResolve(Me.cboDomain.SelectedValue, Me.dgvBrowse.RowSelected.Cells(Me.dgvBrowse.ColumnsVisible).Value, Me.dgvBrowse.RowSelected.Cells(0).Value, True)
                frmResolve.Preassigned = -1
                frmResolve.MdiParent = Me.MdiParent
                frmResolve.Show()
                frmOptimizeRun.Dispose()
                frmOptimizeRun = Nothing
            Else
                ' CoursesWithRecordStateAbort is read before Dispose. When it is False the failure
                ' is reported as another user synching courses; otherwise no message is shown
                ' here.
                Dim blnRecordStateAbort As Boolean = frmOptimizeRun.CoursesWithRecordStateAbort
                frmOptimizeRun.Dispose()
                frmOptimizeRun = Nothing
                If Not blnRecordStateAbort Then
                    MessageBox.Show("Another User is in the process of synching Courses for this Term. Try again after a few minutes.", "Preassign", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If

        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Sub
    Private Sub Optimize()
        Optimize(False)
    End Sub
    ''' <summary>
    ''' The path depends on the scenario's units. With none, optimization runs at once in a modal
    ''' progress dialog. With any, frmOptimize opens non-modally and receives the units view and the
    ''' row's Invalidated flag, so the user continues there.
    ''' </summary>
    Private Sub Optimize(ByVal blnDoNotSync As Boolean)
        Try
            If Not ItemSelected() Then Exit Sub
            Dim drv As DataRowView = Me.cboTerm.SelectedItem

            ' Check if there are units to optimize
            Dim dv As DataView = List.CampusScenarioUnits(Me.dgvBrowse.RowSelected.Cells(Me.dgvBrowse.ColumnsVisible).Value)
            ' DoEvents lets pending UI messages run before the wait cursor is set. The Finally
            ' block restores the default cursor on every exit, including the early return when the
            ' user answers No.
            System.Windows.Forms.Application.DoEvents()
            Me.Cursor = Cursors.WaitCursor
            If dv.Count = 0 Then
                If MessageBox.Show("Optimizing will set this Term to Read Only. This process may take several minutes. Is it OK to continue?", "Optimize", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If

                Dim frmOptimizeRun As New frmOptimizeProgress(Me.dgvBrowse.RowSelected.Cells(Me.dgvBrowse.ColumnsVisible).Value, drv("DomainTermID"), drv("SISID"), False)
                frmOptimizeRun.DoNotSync = blnDoNotSync
                Dim errors As String = String.Empty
                frmOptimizeRun.ShowDialog(Me.MdiParent)
                ' When the run reports no errors, the resolve form opens and the run's Results
                ' text, read before the dialog is disposed, is appended to the completion message.
                ' When errors are reported, the dialog is only disposed.
                If Not frmOptimizeRun.Errors Then
                    Dim frmResolve As New frmScenarioResolve(Me.cboDomain.SelectedValue, Me.dgvBrowse.RowSelected.Cells(Me.dgvBrowse.ColumnsVisible).Value, Me.dgvBrowse.RowSelected.Cells(0).Value)
                    frmResolve.MdiParent = Me.MdiParent
                    frmResolve.Show()
                    errors = frmOptimizeRun.Results
                    frmOptimizeRun.Dispose()
                    frmOptimizeRun = Nothing
                    MessageBox.Show("Optimization Complete." + vbCrLf + vbCrLf + errors, "Optimization Results", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    frmOptimizeRun.Dispose()
                    frmOptimizeRun = Nothing
                End If
            Else
                Dim frmOptimize As New frmOptimize(Me.dgvBrowse.RowSelected.Cells(Me.dgvBrowse.ColumnsVisible).Value, Me.dgvBrowse.RowSelected.Cells(0).Value, Me.cboDomain.SelectedValue, drv("DomainTermID"), drv("SISID"), dv, CType(Me.dgvBrowse.RowSelected.Cells("Invalidated").Value, Boolean))
                frmOptimize.DoNotSync = blnDoNotSync
                frmOptimize.MdiParent = Me.MdiParent
                frmOptimize.Show()
            End If
            ' Reached after either path but not after a No answer. The flag makes the next
            ' Activated event reload the list, so changes made by the optimize forms show up when
            ' the user returns.
            Me.blnRefresh = True

        Catch ex As Exception
            Call ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub PrintExceptions()
        PrintExceptions(True)
    End Sub
    ''' <summary>
    ''' Only the parameterless overload calls this, and it passes True. An empty result then raises
    ''' an exception carrying the message, which ErrorHandler reports, while False would return
    ''' quietly. The data component is disposed on each path before throwing or leaving.
    ''' </summary>
    Private Sub PrintExceptions(ByVal blnShowNoData As Boolean) ' Allow multiple prints if no data not needed
        Try
            If Not ItemSelected() Then Exit Sub

            Dim dac As New DataAccessComponent
            Dim prm As SqlClient.SqlParameterCollection = dac.ParameterCollection
            prm.Add("@ScenarioID", SqlDbType.Int).Value = Me.dgvBrowse.RowSelected.Cells(Me.dgvBrowse.ColumnsVisible).Value
            prm.Add("@ExceptionsOnly", SqlDbType.Bit).Value = True
            ' The rows come back sorted by Rank, and the same exceptions-only flag is set on
            ' rptOptimized below.
            Dim dv As DataView = dac.Retrieve("tellera_CAM_OptimizeReport", "Rank", prm)

            If dv.Count = 0 Then
                If blnShowNoData Then
                    dac.Dispose()
                    Throw New Exception("No data to print.", Variables.TELLERAException)
                Else
                    dac.Dispose()
                    Exit Sub
                End If
            End If

            dac.Dispose()

            Dim rptOptimized As New rptOptimized

            rptOptimized.ExceptionsOnly = True
            rptOptimized.Scenario = Me.dgvBrowse.RowSelected.Cells(0).Value

            Me.Report = rptOptimized
            Me.ReportDataSource = dv
            Me.RunReport()

        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Sub
    Private Sub PrintScenario()
        Try
            If Not ItemSelected() Then Exit Sub

            Dim dac As New DataAccessComponent
            Dim prm As SqlClient.SqlParameterCollection = dac.ParameterCollection
            prm.Add("@ScenarioID", SqlDbType.Int).Value = Me.dgvBrowse.RowSelected.Cells(Me.dgvBrowse.ColumnsVisible).Value
            prm.Add("@ExceptionsOnly", SqlDbType.Bit).Value = False
            Dim dv As DataView = dac.Retrieve("tellera_CAM_OptimizeReport", "Rank", prm)
            dac.Dispose()

            If dv.Count = 0 Then Throw New Exception("No data to print.", Variables.TELLERAException)

            Dim rptOptimized As New rptOptimized

            rptOptimized.Scenario = Me.dgvBrowse.RowSelected.Cells(0).Value

            Me.Report = rptOptimized
            Me.ReportDataSource = dv
            Me.RunReport()

        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' No grid row needs to be selected, because the list covers every scenario of the selected
    ''' term, sorted by Description.
    ''' </summary>
    Private Sub PrintScenarioList()
        Try
            Dim dac As New DataAccessComponent
            Dim prm As SqlClient.SqlParameterCollection = dac.ParameterCollection

            Dim drv As DataRowView = Me.cboTerm.SelectedItem
            prm.Add("@DomainTermID", SqlDbType.Int).Value = drv("DomainTermID")
            Dim dv As DataView = dac.Retrieve("tellera_RPT_List_CampusScenarios", "Description", prm)
            dac.Dispose()

            If dv.Count = 0 Then Throw New Exception("No data to print.", Variables.TELLERAException)

            Dim rptScenarios As New rptScenarios
            Me.Report = rptScenarios
            Me.ReportDataSource = dv
            Me.RunReport()

        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Sub
    Private Sub PrintPreferencesSummary()
        Try
            If Not ItemSelected() Then Exit Sub

            Dim dac As New DataAccessComponent
            Dim prm As SqlClient.SqlParameterCollection = dac.ParameterCollection
            prm.Add("@ScenarioID", SqlDbType.Int).Value = Me.dgvBrowse.RowSelected.Cells(Me.dgvBrowse.ColumnsVisible).Value
            prm.Add("@Summary", SqlDbType.Bit).Value = True
            ' With @Summary True the procedure is read as one view sorted by Preference.
            ' PrintUnaddressedPreferences calls the same procedure without @Summary and reads two
            ' tables instead.
            Dim dv As DataView = dac.Retrieve("tellera_CAM_UnaddressedPreferences", "Preference", prm)
            dac.Dispose()

            If dv.Count = 0 Then Throw New Exception("No data to print.", Variables.TELLERAException)

            Dim rptPreferences As New rptPreferencesSummary

            rptPreferences.Term = Me.cboTerm.Text
            rptPreferences.ReportComment = String.Empty

            Me.Report = rptPreferences
            Me.ReportDataSource = dv
            Me.RunReport()

        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Sub
    Private Sub PrintUnaddressedPreferences()
        Try
            If Not ItemSelected() Then Exit Sub

            Dim dac As New DataAccessComponent
            Dim prm As SqlClient.SqlParameterCollection = dac.ParameterCollection
            prm.Add("@ScenarioID", SqlDbType.Int).Value = Me.dgvBrowse.RowSelected.Cells(Me.dgvBrowse.ColumnsVisible).Value
            Dim ds As DataSet = dac.RetrieveDataset("tellera_CAM_UnaddressedPreferences", prm)
            dac.Dispose()

            ' Table 0 holds the detail rows that drive the report and decide whether there is
            ' anything to print; table 1 is handed to the report through Preferences.
            Dim dvDetails As New DataView
            Dim dvPref As New DataView
            dvDetails.Table = ds.Tables(0)
            dvPref.Table = ds.Tables(1)

            If dvDetails.Count = 0 Then Throw New Exception("No data to print.", Variables.TELLERAException)

            Dim rptUnaddressed As New rptUnaddressedPreferences

            rptUnaddressed.Preferences = dvPref
            rptUnaddressed.Term = Me.cboTerm.Text
            rptUnaddressed.ReportComment = String.Empty

            Me.Report = rptUnaddressed
            Me.ReportDataSource = dvDetails
            Me.RunReport()

        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Sub
    Private Sub ResolveScenario()
        Try
            If Not ItemSelected() Then Exit Sub

            ' The resolve form opens as a non-modal MDI child, and each click creates a new
            ' instance.
            Dim frmResolve As New frmScenarioResolve(Me.cboDomain.SelectedValue, Me.dgvBrowse.RowSelected.Cells(Me.dgvBrowse.ColumnsVisible).Value, Me.dgvBrowse.RowSelected.Cells(0).Value)
            frmResolve.MdiParent = Me.MdiParent
            frmResolve.Show()

        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Sub
    Private Sub CopyScenario()
        Try
            If (Not ItemSelected()) Then Exit Sub

            Dim scen As New Scenario
            Dim drwData As DataGridViewRow = Me.dgvBrowse.RowSelected
            ' The full scenario is loaded by the ID in the hidden column so its settings can be
            ' copied.
            scen.Load(drwData.Cells(Me.dgvBrowse.ColumnsVisible).Value)

            ' Copying stops when ScenarioConflictsExist reports conflicts for the source, and the
            ' exception's message reaches the user through ErrorHandler.
            If Functions.ScenarioConflictsExist(scen.ID) Then
                Throw New Exception("Selected Scenario is invalid due to conflicts and cannot be copied." + vbCrLf + _
                            "For more information, please search the Knowledge Base on www.vendor.example for 'Scenario conflicts' or " + _
                            "contact our Customer Support Department at 555-0100 or email support@vendor.example.", Variables.TELLERAException)
            End If

            ' A new Scenario object receives the source's term, domain and optimization settings.
            ' For example, a source described as Fall Plan becomes Copy of Fall Plan, and
            ' CopyScenarioID keeps the source ID on the new object.
            Me.TELLERAObject = New Scenario()
            CType(Me.TELLERAObject, Scenario).DomainTermID = scen.DomainTermID
            CType(Me.TELLERAObject, Scenario).DomainID = scen.DomainID
            CType(Me.TELLERAObject, Scenario).Description = "Copy of " & scen.Description
            CType(Me.TELLERAObject, Scenario).Weights = scen.Weights
            CType(Me.TELLERAObject, Scenario).StandardWeights = scen.StandardWeights
            CType(Me.TELLERAObject, Scenario).PreferenceWeights = scen.PreferenceWeights
            CType(Me.TELLERAObject, Scenario).ExcludedRooms = scen.ExcludedRooms
            CType(Me.TELLERAObject, Scenario).BackToBackGapMinutes = scen.BackToBackGapMinutes
            CType(Me.TELLERAObject, Scenario).BoostRequirementWeights = scen.BoostRequirementWeights
            CType(Me.TELLERAObject, Scenario).IncludeEventBookings = scen.IncludeEventBookings
            CType(Me.TELLERAObject, Scenario).CopyScenarioID = scen.ID
            Dim drv As DataRowView
            ' Every excluded-room row reached through the new object gets OriginalValue False
            ' before the editor opens; those rows come from the source's ExcludedRooms value
            ' assigned above.
            For Each drv In CType(Me.TELLERAObject, Scenario).ExcludedRooms
                drv("OriginalValue") = False
            Next
            Me.OpenItem(New frmScenarioEdit(CType(Me.TELLERAObject, Scenario)))

        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region " Protected Overrides "

    Protected Overrides Sub AlignControls()
        MyBase.AlignControls()

        ' Layout is skipped while btnCopy is Nothing. The extra buttons line up under btnNew's
        ' left edge and stack below Print with an 8-pixel gap, then 4 pixels apart. If Print sits
        ' at Top 100 with Height 23, Copy lands at 131 and, with 23-pixel buttons, Optimize at
        ' 158, Preassign at 185 and Resolve at 212.
        If Not Me.btnCopy Is Nothing Then
            Me.btnCopy.Left = Me.btnNew.Left
            Me.btnOptimize.Left = Me.btnNew.Left
            Me.btnPreassign.Left = Me.btnNew.Left
            Me.btnResolve.Left = Me.btnNew.Left

            Me.btnCopy.Top = Me.btnPrint.Top + Me.btnPrint.Height + 8
            Me.btnOptimize.Top = Me.btnCopy.Top + Me.btnCopy.Height + 4
            Me.btnPreassign.Top = Me.btnOptimize.Top + Me.btnOptimize.Height + 4
            Me.btnResolve.Top = Me.btnPreassign.Top + Me.btnPreassign.Height + 4
        End If

    End Sub

    Protected Overrides Sub EnableButtons()
        Try

            MyBase.EnableButtons()

            ' Runs after the base enabling so its result stands: users holding neither the
            ' optimize nor the preassign right lose New, Edit, Delete, Print and Copy.
            If Not Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.CAMOptimize) AndAlso _
               Not Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.[CampusPreassignScenarios]) Then
                Me.btnNew.Enabled = False
                Me.btnEdit.Enabled = False
                Me.btnDelete.Enabled = False
                Me.btnPrint.Enabled = False
                Me.btnCopy.Enabled = False
            End If

        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
