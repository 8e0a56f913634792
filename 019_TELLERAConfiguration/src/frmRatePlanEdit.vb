' Edits a rate plan: FillForm loads the plan's description, calculation type, calculations and
' rate schedules into the controls, and GetFieldValues writes them back onto the plan. The rate
' schedule grid is bound to the plan's schedule view. Its text column is swapped for a combo
' column, and picking a description looks up the matching schedule ID in a second, full schedule
' view. The chosen calculation type decides whether the Calculations tab is shown. That check runs
' after loading and whenever the type combo is committed or left.
Partial Public Class frmRatePlanEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    'Constructors' -------------------------------------------------------------
    Public Sub New(ByVal objRatePlan As RatePlan)

        MyBase.New(objRatePlan)

        'InitializeComponent' call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Declarations' -------------------------------------------------------------
    Dim dvwRatePlanRateSchedules As DataView
    ''' <summary>
    ''' Full list of rate schedules, used only as a description-to-ID lookup; its RowFilter is
    ''' overwritten on every Rate Schedule edit.
    ''' </summary>
    Dim dvwRateSchedules As DataView

    'Properties' ---------------------------------------------------------------
    Private WithEvents dtbRateSchedules As DataTable

    'Event Handlers' -----------------------------------------------------------
    Private Sub cboCalculationType_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCalculationType.SelectionChangeCommitted, _
        cboCalculationType.Leave

        ' Handling Leave as well as SelectionChangeCommitted makes the tab state also follow a
        ' value the user typed rather than picked.
        SetCalculationsTab()

    End Sub
    Private Sub txtDescription_TextChanged(sender As Object, e As System.EventArgs) Handles txtDescription.TextChanged

        Try
            ' The window title tracks the description as it is typed.
            Me.Text = txtDescription.Text

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        End Try

    End Sub
    Private Sub dgvRateSchedules_CellValueChanged(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvRateSchedules.CellValueChanged

        Try
            ' Header cells report a row index of -1 and are skipped.
            If e.RowIndex >= 0 Then
                If e.ColumnIndex = dgvRateSchedules.Columns("Rate Schedule").DisplayIndex Then
                    ' Single quotes are doubled so the filter expression stays valid, e.g. A'B
                    ' becomes Description = 'A''B'.
                    dvwRateSchedules.RowFilter = "Description = '" & dgvRateSchedules.Rows(e.RowIndex).Cells("Rate Schedule").Value.ToString.Replace("'", "''") & "'"
                    ' Takes the first match, so descriptions are expected to be unique; if nothing
                    ' matches, indexing row 0 throws and ErrorHandler reports it.
                    dgvRateSchedules.Rows(e.RowIndex).Cells("RateScheduleID").Value = dvwRateSchedules(0)("ID")
                    ' Sets the row's Edited column to 1 so the row can still be told apart once
                    ' AcceptChanges resets the row states in GetFieldValues.
                    dgvRateSchedules.Rows(e.RowIndex).Cells("Edited").Value = 1

                End If
            End If

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        End Try


    End Sub
    ''' <summary>
    ''' To fix a bug in DataGridView control.
    ''' </summary>
    Private Sub dgvRateSchedules_DataError(sender As System.Object, e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvRateSchedules.DataError

        Try
            ' Format errors raised by the grid are dropped silently; Exit Try skips the rethrow.
            If TypeOf e.Exception Is FormatException Then
                Exit Try
            End If

            ' Any other grid data error is rethrown so the catch block hands it to ErrorHandler.
            Throw e.Exception

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        End Try

    End Sub

    'Sub Procedures' -----------------------------------------------------------
    Protected Overrides Sub FillForm()

        Try
            Me.Cursor = Cursors.WaitCursor

            MyBase.FillForm()

            'Set DataGridView Properties
            'Note: need to set these after the control has been created because the designer was losing the CellBorderStyle
            With dgvRateSchedules
                .ReadOnly = False
                .CellBorderStyle = DataGridViewCellBorderStyle.Single
                ' With StandardTab off, Tab moves between cells instead of leaving the grid.
                .StandardTab = False

            End With

            'Control Values
            txtDescription.Text = CType(TELLERAObject, RatePlan).Description
            cboCalculationType.SelectedValue = CType(TELLERAObject, RatePlan).CalculationType

            ' The plan's own lists are used when present; otherwise lists requested with 0 are
            ' loaded.
            If CType(TELLERAObject, RatePlan).Calculations IsNot Nothing Then
                pikCalculations.Items = CType(TELLERAObject, RatePlan).Calculations

            Else
                pikCalculations.Items = Common.List.Calculations(Common.Constants.CalculationParentType.RatePlan, 0)

            End If

            If CType(TELLERAObject, RatePlan).RateSchedules IsNot Nothing Then
                dvwRatePlanRateSchedules = CType(TELLERAObject, RatePlan).RateSchedules

            Else
                dvwRatePlanRateSchedules = Common.List.RateSchedules(0)

            End If
            ' A separate copy from the one the combo column binds to, so filtering this view does
            ' not narrow the combo's choices.
            dvwRateSchedules = Common.List.RateSchedules(True)

            ' The grid is filled only after both views are assigned, and the tab check runs only
            ' after the calculation type combo has its value.
            FillRateSchedules()

            SetCalculationsTab()

            'Set Focus
            SelectControl(txtDescription)

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        Finally
            Me.Cursor = Cursors.Default

        End Try

    End Sub
    Private Sub FillRateSchedules()

        Try
            Me.Cursor = Cursors.WaitCursor

            ' Binding generates a plain "Rate Schedule" text column, which is replaced below.
            dgvRateSchedules.DataSource = dvwRatePlanRateSchedules


            'Bind Rate Schedule column with the RateSchedules view
            dgvRateSchedules.Columns(0).ReadOnly = True

            'Store the width and the DisplayIndex
            'These are reset after the column replacement
            Dim intWidth As Integer = dgvRateSchedules.Columns("Rate Schedule").Width
            Dim intIndex As Integer = dgvRateSchedules.Columns("Rate Schedule").DisplayIndex

            ' Removing the column resets its width and position, hence the values saved just
            ' above.
            dgvRateSchedules.Columns.Remove("Rate Schedule")

            Dim clmRateSchedule As New DataGridViewComboBoxColumn
            With clmRateSchedule
                ' DataPropertyName and ValueMember are both descriptions, so the cell holds the
                ' description text and the ID is filled in by CellValueChanged.
                .DataPropertyName = "Rate Schedule"
                .ValueMember = "Description"
                .DataSource = Common.List.RateSchedules(True)
                ' With DisplayStyle Nothing, the cell looks like plain text until it is edited.
                .DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing
                .HeaderText = "Rate Schedule"
                .Name = "Rate Schedule"
                .Width = intWidth
                .SortMode = DataGridViewColumnSortMode.Automatic
                .DisplayIndex = intIndex

            End With

            ' The column is inserted at collection position 1, while its on-screen position comes
            ' from the restored DisplayIndex.
            dgvRateSchedules.Columns.Insert(1, clmRateSchedule)

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        Finally
            Me.Cursor = Cursors.Default

        End Try

    End Sub
    Private Sub SetCalculationsTab()

        Try
            Dim rscLocal As Common.Constants.RatePlanCalculationType = CType(cboCalculationType.SelectedValue, Common.Constants.RatePlanCalculationType)

            ' NotUsed removes the Calculations tab and moves focus back to the type combo on the
            ' Description tab.
            If rscLocal = Common.Constants.RatePlanCalculationType.NotUsed Then
                'Disable Calculations Tab
                If tabItem.TabPages.Contains(tabCalculations) Then
                    tabItem.TabPages.Remove(tabCalculations)

                    tabItem.SelectedTab = tabDescription
                    SelectControl(cboCalculationType)

                End If

            Else
                If tabItem.TabPages.Contains(tabCalculations) = False Then
                    ' Rate Schedules and Audit are removed and re-appended after Calculations so
                    ' the tab order stays Calculations, Rate Schedules, Audit.
                    tabItem.TabPages.Remove(tabRateSchedules)
                    tabItem.TabPages.Remove(tabAudit)
                    tabItem.TabPages.AddRange(New TabPage() {tabCalculations, tabRateSchedules, tabAudit})

                    '2014.11.06: if we are adding back the Calculations then add the Rate Schedules at the same time
                    tabItem.SelectedTab = tabDescription
                    SelectControl(cboCalculationType)

                End If

            End If

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        End Try

    End Sub
    Protected Overrides Sub GetFieldValues()

        MyBase.GetFieldValues()

        ' When calculations are not used, every picked calculation is cleared before saving, so
        ' none are stored on the plan.
        If cboCalculationType.CheckValueSelected = Common.Constants.RatePlanCalculationType.NotUsed Then
            pikCalculations.MoveItems(Common.Constants.ListAction.RemoveAll)

        End If

        'Set Description
        CType(TELLERAObject, RatePlan).Description = txtDescription.Text
        CType(TELLERAObject, RatePlan).CalculationType = CType(cboCalculationType.CheckValueSelected, Common.Constants.RatePlanCalculationType)
        CType(TELLERAObject, RatePlan).Calculations = pikCalculations.Items

        'Update RatePlanRateSchedules
        dvwRatePlanRateSchedules.Table.AcceptChanges()
        CType(TELLERAObject, RatePlan).RateSchedules = dvwRatePlanRateSchedules

    End Sub

    Protected Overrides Sub SetFieldDataSources()

        MyBase.SetFieldDataSources()

        ' Fills the calculation type combo with the local list of plan calculation types.
        cboCalculationType.DataSource = Common.LocalList.RatePlanCalculationTypes()

    End Sub
End Class
