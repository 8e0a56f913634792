' Edits one Scenario. FillForm copies its settings, results, excluded rooms and two weight
' DataViews into the controls, and on the first activation SetWeights builds the standard and
' preference grids from those views. While the user edits, the CellValueChanged and RowEnter
' handlers do four things: they keep each row's trackbar and numeric Weight cells equal, hold
' weights to 0 through 1000, lock the weight cells of excluded rows, and set DataChanged.
' GetFieldValues then copies the controls back into the scenario, matching each grid row to its
' view row by RowFilter. The handlers and GetFieldValues both depend on the column order that
' SetWeights creates.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Constants
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports System.Windows.Forms

Public Class frmScenarioEdit

#Region "Private Members"
    Private dvwOldWeights As DataView
    ''' <summary>
    ''' These weight views are taken from the scenario in FillForm. SetWeights reads them to fill
    ''' the grids, and GetFieldValues writes the edited values back into their rows.
    ''' </summary>
    Private dvwStandardWeights As DataView
    Private dvwPreferenceWeights As DataView
#End Region

    ''' <summary>
    ''' Hands the scenario to the base form; the overrides below reach it only through TELLERAObject
    ''' cast to Scenario.
    ''' </summary>
    Public Sub New(ByVal objScenario As Scenario)
        MyBase.New(objScenario)

        InitializeComponent()
    End Sub

#Region "Form Events"
    ''' <summary>
    ''' Keeps the window caption equal to the description as it is typed.
    ''' </summary>
    Private Sub txtDescription_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescription.TextChanged
        Try
            Me.Text = txtDescription.Text
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the same range rule and weight mirroring as dgvStandardWeights_CellValueChanged, for
    ''' a layout where columns 2 and 3 both hold the weight. The branch is chosen from CurrentCell,
    ''' so it assumes the edited cell is the current one, while the mirror target comes from
    ''' e.ColumnIndex.
    ''' </summary>
    Private Sub dgvOldWeights_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgvOldWeights.CellValueChanged
        Try
            If e.RowIndex < 0 Then
                Exit Sub
            End If
            'ignore preference
            'ignore exclude values
            If dgvOldWeights.CurrentCell.ColumnIndex = 0 OrElse dgvOldWeights.CurrentCell.ColumnIndex = 4 Then
                Exit Sub
            End If
            ' Values outside 0 to 1000 are replaced by 0 in both weight cells before the exception
            ' is raised, so the row never keeps an out-of-range weight. For example, 1200 typed in
            ' column 3 leaves 0 in both columns 2 and 3.
            If dgvOldWeights.CurrentCell.Value < 0 OrElse dgvOldWeights.CurrentCell.Value > 1000 Then
                dgvOldWeights.CurrentCell.Value = 0
                If e.ColumnIndex = 2 Then
                    dgvOldWeights.Rows(e.RowIndex).Cells(3).Value = dgvOldWeights.CurrentCell.Value
                ElseIf e.ColumnIndex = 3 Then
                    dgvOldWeights.Rows(e.RowIndex).Cells(2).Value = dgvOldWeights.CurrentCell.Value
                End If
                ' Raised only to pass the message to Functions.ErrorHandler in the Catch below;
                ' DataChanged is not set on this path.
                Throw New Exception("Value must be between 0 and 1000.", Variables.TELLERAException)
            Else
                If e.ColumnIndex = 2 Then
                    dgvOldWeights.Rows(e.RowIndex).Cells(3).Value = dgvOldWeights.CurrentCell.Value
                ElseIf e.ColumnIndex = 3 Then
                    dgvOldWeights.Rows(e.RowIndex).Cells(2).Value = dgvOldWeights.CurrentCell.Value
                End If
            End If
            DataChanged = True
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The grid raises DataError when a cell value cannot be parsed or formatted for its column;
    ''' handling it here routes a single message through Functions.ErrorHandler.
    ''' </summary>
    Private Sub dgvOldWeights_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgvOldWeights.DataError
        Try
            Throw New Exception("Value must be numeric.", Variables.TELLERAException)
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    'New weight events

    Private Sub dgvStandardWeights_CellMouseEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvStandardWeights.CellMouseEnter, dgvPreferenceWeights.CellMouseEnter
        Try
            ' Hovering selects the cell under the pointer in either grid. Sender is used
            ' late-bound, and the header row and header column (index -1) are skipped.
            If e.RowIndex > -1 AndAlso e.ColumnIndex > -1 Then
                sender.Rows(e.RowIndex).Cells(e.ColumnIndex).Selected = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Cells get no per-cell ReadOnly when rows are added, so each time a row is entered the lock
    ''' on its two weight cells is re-derived from the Exclude Weight check box in column 1.
    ''' </summary>
    Private Sub dgvStandardWeights_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgvStandardWeights.RowEnter
        Try
            If dgvStandardWeights.Rows(e.RowIndex).Cells(1).Value Then
                dgvStandardWeights.Rows(e.RowIndex).Cells(2).ReadOnly = True
                dgvStandardWeights.Rows(e.RowIndex).Cells(3).ReadOnly = True
            Else
                dgvStandardWeights.Rows(e.RowIndex).Cells(2).ReadOnly = False
                dgvStandardWeights.Rows(e.RowIndex).Cells(3).ReadOnly = False
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' SetWeights lays out the columns as 0 factor name, 1 Exclude Weight, 2 trackbar, 3 numeric
    ''' Weight and 4 hidden WeightType. Columns 2 and 3 carry the same value, and only column 3 is
    ''' read back by GetFieldValues.
    ''' </summary>
    Private Sub dgvStandardWeights_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgvStandardWeights.CellValueChanged
        Try
            If e.RowIndex < 0 Then
                Exit Sub
            End If
            If dgvStandardWeights.CurrentCell.ColumnIndex = 1 Then
                ' Checking Exclude Weight zeroes and locks both weight cells.
                If dgvStandardWeights.CurrentCell.Value Then
                    dgvStandardWeights.Rows(e.RowIndex).Cells(2).Value = 0
                    dgvStandardWeights.Rows(e.RowIndex).Cells(3).Value = 0
                    dgvStandardWeights.Rows(e.RowIndex).Cells(2).ReadOnly = True
                    dgvStandardWeights.Rows(e.RowIndex).Cells(3).ReadOnly = True
                Else
                    ' Unchecking restores a default weight of 10 only when the cells were locked;
                    ' otherwise the weights are left as they are.
                    If dgvStandardWeights.Rows(e.RowIndex).Cells(2).ReadOnly Then
                        dgvStandardWeights.Rows(e.RowIndex).Cells(2).Value = 10
                        dgvStandardWeights.Rows(e.RowIndex).Cells(3).Value = 10
                        dgvStandardWeights.Rows(e.RowIndex).Cells(2).ReadOnly = False
                        dgvStandardWeights.Rows(e.RowIndex).Cells(3).ReadOnly = False
                    End If
                End If
                DataChanged = True
            Else
                ' Any other column is treated as a weight cell whose value must be numeric and
                ' between 0 and 1000. An accepted value is copied to the partner cell, so 250
                ' typed in column 3 also moves the trackbar in column 2 to 250.
                If IsNumeric(dgvStandardWeights.CurrentCell.Value) Then
                    If dgvStandardWeights.CurrentCell.ReadOnly AndAlso dgvStandardWeights.CurrentCell.Value > 0 Then
                        'this can happen if a value is pasted into the wrong cell
                        dgvStandardWeights.CurrentCell.Value = 0
                        DataChanged = True
                        Exit Sub
                    End If

                    If dgvStandardWeights.CurrentCell.Value < 0 OrElse dgvStandardWeights.CurrentCell.Value > 1000 Then
                        dgvStandardWeights.CurrentCell.Value = 0
                        If e.ColumnIndex = 2 Then
                            dgvStandardWeights.Rows(e.RowIndex).Cells(3).Value = dgvStandardWeights.CurrentCell.Value
                        ElseIf e.ColumnIndex = 3 Then
                            dgvStandardWeights.Rows(e.RowIndex).Cells(2).Value = dgvStandardWeights.CurrentCell.Value
                        End If
                        Throw New Exception("Value must be between 0 and 1000.", Variables.TELLERAException)
                    Else
                        If e.ColumnIndex = 2 Then
                            dgvStandardWeights.Rows(e.RowIndex).Cells(3).Value = dgvStandardWeights.CurrentCell.Value
                        ElseIf e.ColumnIndex = 3 Then
                            dgvStandardWeights.Rows(e.RowIndex).Cells(2).Value = dgvStandardWeights.CurrentCell.Value
                        End If
                    End If
                Else
                    ' Non-numeric input is reset to 0 in the edited cell only; the partner cell
                    ' keeps its old value.
                    dgvStandardWeights.CurrentCell.Value = 0
                    Throw New Exception("Value must be numeric.", Variables.TELLERAException)
                End If
                DataChanged = True
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub dgvStandardWeights_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgvStandardWeights.DataError
        Try
            Throw New Exception("Value must be numeric.", Variables.TELLERAException)
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' SetWeights lays out the columns as 0 Include, 1 name, 2 Exclude Weight, 3 trackbar, 4
    ''' numeric Weight, 5 Ignore Requirements, 6 hidden Value and 7 hidden WeightType. Entering a
    ''' row re-derives its locks. With Include unchecked, columns 2 to 5 are locked. Otherwise 2 and
    ''' 5 are open and the weight cells follow Exclude Weight.
    ''' </summary>
    Private Sub dgvPreferenceWeights_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgvPreferenceWeights.RowEnter
        Try
            If dgvPreferenceWeights.Rows(e.RowIndex).Cells(0).Value Then
                dgvPreferenceWeights.Rows(e.RowIndex).Cells(2).ReadOnly = False
                dgvPreferenceWeights.Rows(e.RowIndex).Cells(5).ReadOnly = False
                If dgvPreferenceWeights.Rows(e.RowIndex).Cells(2).Value Then
                    dgvPreferenceWeights.Rows(e.RowIndex).Cells(3).ReadOnly = True
                    dgvPreferenceWeights.Rows(e.RowIndex).Cells(4).ReadOnly = True
                Else
                    dgvPreferenceWeights.Rows(e.RowIndex).Cells(3).ReadOnly = False
                    dgvPreferenceWeights.Rows(e.RowIndex).Cells(4).ReadOnly = False
                End If
            Else
                dgvPreferenceWeights.Rows(e.RowIndex).Cells(2).ReadOnly = True
                dgvPreferenceWeights.Rows(e.RowIndex).Cells(3).ReadOnly = True
                dgvPreferenceWeights.Rows(e.RowIndex).Cells(4).ReadOnly = True
                dgvPreferenceWeights.Rows(e.RowIndex).Cells(5).ReadOnly = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Keeps a preference row consistent with its check boxes. The branch is picked from
    ''' CurrentCell, and mirroring between the two weight cells uses columns 3 and 4.
    ''' </summary>
    Private Sub dgvPreferenceWeights_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgvPreferenceWeights.CellValueChanged
        Try
            If e.RowIndex < 0 Then
                Exit Sub
            End If
            If dgvPreferenceWeights.CurrentCell.ColumnIndex = 5 Then
                ' A locked Ignore Requirements box is forced back to checked, which matches the
                ' state the Include branch sets when a row is turned off.
                If dgvPreferenceWeights.CurrentCell.ReadOnly AndAlso Not dgvPreferenceWeights.CurrentCell.Value Then
                    dgvPreferenceWeights.CurrentCell.Value = True
                End If
                DataChanged = True
            ElseIf dgvPreferenceWeights.CurrentCell.ColumnIndex = 2 Then
                ' Exclude Weight follows the same rule when locked. Otherwise checking it zeroes
                ' and locks the weights, and unchecking restores 10 only if the trackbar cell in
                ' column 3 holds 0.
                If dgvPreferenceWeights.CurrentCell.ReadOnly AndAlso Not dgvPreferenceWeights.CurrentCell.Value Then
                    dgvPreferenceWeights.CurrentCell.Value = True
                ElseIf dgvPreferenceWeights.CurrentCell.Value Then
                    dgvPreferenceWeights.Rows(e.RowIndex).Cells(3).Value = 0
                    dgvPreferenceWeights.Rows(e.RowIndex).Cells(4).Value = 0
                    dgvPreferenceWeights.Rows(e.RowIndex).Cells(3).ReadOnly = True
                    dgvPreferenceWeights.Rows(e.RowIndex).Cells(4).ReadOnly = True
                ElseIf dgvPreferenceWeights.Rows(e.RowIndex).Cells(3).Value = 0 Then
                    dgvPreferenceWeights.Rows(e.RowIndex).Cells(3).Value = 10
                    dgvPreferenceWeights.Rows(e.RowIndex).Cells(4).Value = 10
                    dgvPreferenceWeights.Rows(e.RowIndex).Cells(3).ReadOnly = False
                    dgvPreferenceWeights.Rows(e.RowIndex).Cells(4).ReadOnly = False
                End If
                DataChanged = True
            ElseIf dgvPreferenceWeights.CurrentCell.ColumnIndex = 0 Then
                ' Turning Include off puts the row into a fixed state: excluded, weight 0,
                ' ignoring requirements, with columns 2 to 5 locked. Turning it back on unlocks
                ' those columns but leaves their values as they were.
                If Not dgvPreferenceWeights.CurrentCell.Value Then
                    dgvPreferenceWeights.Rows(e.RowIndex).Cells(2).Value = True
                    dgvPreferenceWeights.Rows(e.RowIndex).Cells(3).Value = 0
                    dgvPreferenceWeights.Rows(e.RowIndex).Cells(4).Value = 0
                    dgvPreferenceWeights.Rows(e.RowIndex).Cells(5).Value = True
                    dgvPreferenceWeights.Rows(e.RowIndex).Cells(2).ReadOnly = True
                    dgvPreferenceWeights.Rows(e.RowIndex).Cells(3).ReadOnly = True
                    dgvPreferenceWeights.Rows(e.RowIndex).Cells(4).ReadOnly = True
                    dgvPreferenceWeights.Rows(e.RowIndex).Cells(5).ReadOnly = True
                Else
                    If dgvPreferenceWeights.Rows(e.RowIndex).Cells(2).ReadOnly Then
                        dgvPreferenceWeights.Rows(e.RowIndex).Cells(2).ReadOnly = False
                        dgvPreferenceWeights.Rows(e.RowIndex).Cells(3).ReadOnly = False
                        dgvPreferenceWeights.Rows(e.RowIndex).Cells(4).ReadOnly = False
                        dgvPreferenceWeights.Rows(e.RowIndex).Cells(5).ReadOnly = False
                    End If
                End If
                DataChanged = True
            Else
                ' Weight cells follow the standard grid's rules: numeric, 0 to 1000, and copied
                ' between columns 3 and 4. For example, 40 typed into column 4 also sets the
                ' trackbar in column 3 to 40.
                If IsNumeric(dgvPreferenceWeights.CurrentCell.Value) Then
                    If dgvPreferenceWeights.CurrentCell.ReadOnly AndAlso dgvPreferenceWeights.CurrentCell.Value > 0 Then
                        'this can happen if a value is pasted into the wrong cell
                        dgvPreferenceWeights.CurrentCell.Value = 0
                        DataChanged = True
                        Exit Sub
                    End If

                    If dgvPreferenceWeights.CurrentCell.Value < 0 OrElse dgvPreferenceWeights.CurrentCell.Value > 1000 Then
                        dgvPreferenceWeights.CurrentCell.Value = 0
                        If e.ColumnIndex = 3 Then
                            dgvPreferenceWeights.Rows(e.RowIndex).Cells(4).Value = dgvPreferenceWeights.CurrentCell.Value
                        ElseIf e.ColumnIndex = 4 Then
                            dgvPreferenceWeights.Rows(e.RowIndex).Cells(3).Value = dgvPreferenceWeights.CurrentCell.Value
                        End If
                        Throw New Exception("Value must be between 0 and 1000.", Variables.TELLERAException)
                    Else
                        If e.ColumnIndex = 3 Then
                            dgvPreferenceWeights.Rows(e.RowIndex).Cells(4).Value = dgvPreferenceWeights.CurrentCell.Value
                        ElseIf e.ColumnIndex = 4 Then
                            dgvPreferenceWeights.Rows(e.RowIndex).Cells(3).Value = dgvPreferenceWeights.CurrentCell.Value
                        End If
                    End If
                Else
                    dgvPreferenceWeights.CurrentCell.Value = 0
                    Throw New Exception("Value must be numeric.", Variables.TELLERAException)
                End If
                DataChanged = True
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub dgvPreferenceWeights_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgvPreferenceWeights.DataError
        Try
            Throw New Exception("Value must be numeric.", Variables.TELLERAException)
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region "Override Methods"

    ''' <summary>
    ''' Loads the form from the scenario. Only the new-weights panel is shown, and the grids receive
    ''' their columns and rows later, in SetWeights.
    ''' </summary>
    Protected Overrides Sub FillForm()
        Try
            MyBase.FillForm()
            pnlNewWeights.Visible = True
            pnlOldWeights.Visible = False

            dgvOldWeights.ReadOnly = False
            dgvOldWeights.CellBorderStyle = DataGridViewCellBorderStyle.[Single]  'so control marks show
            ' With StandardTab set to False, Tab moves from cell to cell inside the grid instead
            ' of leaving it.
            dgvOldWeights.StandardTab = False

            dgvStandardWeights.ReadOnly = False
            dgvStandardWeights.CellBorderStyle = DataGridViewCellBorderStyle.[Single]  'so control marks show
            dgvStandardWeights.StandardTab = False

            dgvPreferenceWeights.ReadOnly = False
            dgvPreferenceWeights.CellBorderStyle = DataGridViewCellBorderStyle.[Single]  'so control marks show
            dgvPreferenceWeights.StandardTab = False


            ShowInActiveCheckBox = False

            ' Scalar settings are copied one to one into controls; GetFieldValues copies the same
            ' set back.
            txtDescription.Text = CType(TELLERAObject, Scenario).Description
            chkIgnoreInstructorWeight.Checked = CType(TELLERAObject, Scenario).IgnoreInstructorWeight
            chkElevateSISRoomMatchesRoomRequired.Checked = CType(TELLERAObject, Scenario).ElevateSISRoomMatchesRoomRequired
            chkLocked.Checked = CType(TELLERAObject, Scenario).Locked
            numBackToBackGapMinutes.Value = CType(TELLERAObject, Scenario).BackToBackGapMinutes
            chkBoostRequirementWeights.Checked = CType(TELLERAObject, Scenario).BoostRequirementWeights
            chkIncludeEventBookings.Checked = CType(TELLERAObject, Scenario).IncludeEventBookings
            ' A scenario without results loses its Results tab. The Contains check keeps a
            ' repeated FillForm from removing it twice, and the selection is moved off the removed
            ' tab.
            If CType(TELLERAObject, Scenario).Results = String.Empty AndAlso tabItem.TabPages.Contains(tabResults) Then
                tabItem.TabPages.Remove(tabResults)
                tabItem.SelectedTab = tabDescription
            Else
                txtResults.Text = CType(TELLERAObject, Scenario).Results
            End If
            ' The views are only stored here; SetWeights reads them on the first activation and
            ' GetFieldValues writes into them.
            dvwStandardWeights = CType(TELLERAObject, Scenario).StandardWeights
            dvwPreferenceWeights = CType(TELLERAObject, Scenario).PreferenceWeights

            rpRooms.DomainID = CType(TELLERAObject, Scenario).DomainID
            rpRooms.ParentID = TELLERAObject.ID
            ' Rooms is assigned only when the scenario has a list; DomainID and ParentID are set
            ' before LoadRooms runs.
            If CType(TELLERAObject, Scenario).ExcludedRooms IsNot Nothing Then
                rpRooms.Rooms = CType(TELLERAObject, Scenario).ExcludedRooms
            End If
            rpRooms.LoadRooms(CType(TELLERAObject, Scenario).DomainID)
            AddSpellCheckControls(txtDescription)
            ' Always opens on the Description tab, whichever tab the Results branch or the
            ' designer left selected.
            tabItem.SelectedTab = tabDescription
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#Region "Form Functions"

    Protected Overrides Sub FormActivated()
        MyBase.FormActivated()
        Try
            ' Activated fires every time the form regains focus, and SetWeights adds columns and
            ' rows, so blnWeightsSet limits it to the first activation. It relies on FillForm having set the
            ' two views.
            If Not blnWeightsSet Then
                blnWeightsSet = True
                SetWeights()
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Starts False for each form instance and is set before SetWeights runs, so even a failed
    ''' build is not retried on later activations.
    ''' </summary>
    Private blnWeightsSet As Boolean
#End Region

    ''' <summary>
    ''' Builds the grid columns in a fixed order, then adds one unbound row per view row. The cell
    ''' handlers and RowEnter address cells by these indexes, so adding or reordering columns means
    ''' updating them too.
    ''' </summary>
    Private Sub SetWeights()
        Try
            'new weights
            'standard weights
            Dim chkStandardExcludeWeight As New DataGridViewCheckBoxColumn
            Dim trkStandardWeight As New TrackBarColumn
            chkStandardExcludeWeight.HeaderText = "Exclude Weight"
            chkStandardExcludeWeight.Name = "ExcludeWeight"
            trkStandardWeight.HeaderText = "Weight"
            ' Columns.Add takes a name and a header. The numeric column is named Weight so that
            ' GetFieldValues can find it by name; the trackbar column has no name set.
            dgvStandardWeights.Columns.Add("Preference", "Factor")
            dgvStandardWeights.Columns.Add(chkStandardExcludeWeight)
            dgvStandardWeights.Columns.Add(trkStandardWeight)
            dgvStandardWeights.Columns.Add("Weight", "Weight")
            dgvStandardWeights.Columns.Add("WeightType", "WeightType")
            Dim dr As DataRowView
            For Each dr In dvwStandardWeights
                ' Weight is loaded twice, once for the trackbar and once for the numeric cell, so
                ' both start equal.
                dgvStandardWeights.Rows.Add(New Object() {dr.Item("Preference"), dr.Item("ExcludeWeight"), dr.Item("Weight"), dr.Item("Weight"), dr.Item("WeightType")})
            Next

            ' Only the name column is locked for the whole column; weight cells are locked per
            ' cell by the handlers.
            dgvStandardWeights.Columns(0).ReadOnly = True
            dgvStandardWeights.Columns(2).Resizable = DataGridViewTriState.[False]
            ' WeightType is hidden but kept, because GetFieldValues uses it to find the matching
            ' view row.
            dgvStandardWeights.Columns(4).Visible = False

            dgvStandardWeights.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.AllCells)
            dgvStandardWeights.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.ColumnHeader)
            dgvStandardWeights.AutoResizeColumn(3, DataGridViewAutoSizeColumnMode.ColumnHeader)


            'preference weights
            Dim chkPreferenceInclude As New DataGridViewCheckBoxColumn
            Dim chkPreferenceExcludeWeight As New DataGridViewCheckBoxColumn
            Dim trkPreferenceWeight As New TrackBarColumn
            Dim chkPreferenceIgnoreRequirements As New DataGridViewCheckBoxColumn
            chkPreferenceInclude.HeaderText = "Include"
            chkPreferenceInclude.Name = "Include"
            chkPreferenceExcludeWeight.HeaderText = "Exclude Weight"
            chkPreferenceExcludeWeight.Name = "ExcludeWeight"
            trkPreferenceWeight.HeaderText = "Weight"
            chkPreferenceIgnoreRequirements.HeaderText = "Ignore Requirements"
            chkPreferenceIgnoreRequirements.Name = "IgnoreRequirements"

            dgvPreferenceWeights.Columns.Add(chkPreferenceInclude)
            dgvPreferenceWeights.Columns.Add("Preference", "Preference")
            dgvPreferenceWeights.Columns.Add(chkPreferenceExcludeWeight)
            dgvPreferenceWeights.Columns.Add(trkPreferenceWeight)
            dgvPreferenceWeights.Columns.Add("Weight", "Weight")
            dgvPreferenceWeights.Columns.Add(chkPreferenceIgnoreRequirements)
            dgvPreferenceWeights.Columns.Add("Value", "Value")
            dgvPreferenceWeights.Columns.Add("WeightType", "WeightType")

            For Each dr In dvwPreferenceWeights
                ' Value and WeightType are loaded into hidden columns 6 and 7 and together
                ' identify the view row on save.
                dgvPreferenceWeights.Rows.Add(New Object() {dr.Item("Include"), dr.Item("Preference"), dr.Item("ExcludeWeight"), dr.Item("Weight"), dr.Item("Weight"), dr.Item("IgnoreRequirements"), dr.Item("Value"), dr.Item("WeightType")})
            Next

            dgvPreferenceWeights.Columns(1).ReadOnly = True
            dgvPreferenceWeights.Columns(3).Resizable = DataGridViewTriState.[False]
            dgvPreferenceWeights.Columns(6).Visible = False
            dgvPreferenceWeights.Columns(7).Visible = False

            dgvPreferenceWeights.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.ColumnHeader)
            dgvPreferenceWeights.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.AllCells)
            dgvPreferenceWeights.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.ColumnHeader)
            dgvPreferenceWeights.AutoResizeColumn(4, DataGridViewAutoSizeColumnMode.ColumnHeader)
            dgvPreferenceWeights.AutoResizeColumn(5, DataGridViewAutoSizeColumnMode.ColumnHeader)

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the controls back into the scenario. Grid rows are matched to view rows by filter
    ''' rather than by position, so the row order in the grid does not matter.
    ''' </summary>
    Protected Overrides Sub GetFieldValues()
        MyBase.GetFieldValues()

        CType(TELLERAObject, Scenario).Description = txtDescription.Text
        CType(TELLERAObject, Scenario).IgnoreInstructorWeight = chkIgnoreInstructorWeight.Checked
        CType(TELLERAObject, Scenario).ElevateSISRoomMatchesRoomRequired = chkElevateSISRoomMatchesRoomRequired.Checked
        CType(TELLERAObject, Scenario).Locked = chkLocked.Checked
        CType(TELLERAObject, Scenario).BackToBackGapMinutes = CInt(numBackToBackGapMinutes.Value)
        CType(TELLERAObject, Scenario).BoostRequirementWeights = chkBoostRequirementWeights.Checked
        CType(TELLERAObject, Scenario).IncludeEventBookings = chkIncludeEventBookings.Checked

        For Each dr As DataGridViewRow In dgvStandardWeights.Rows
            ' The filter compares WeightType unquoted, so it is taken as a number; a row whose
            ' WeightType is 2 gives the filter WeightType = 2. A row with no match, or with
            ' several matches, is not written back.
            dvwStandardWeights.RowFilter = "WeightType = " & dr.Cells("WeightType").Value
            If dvwStandardWeights.Count = 1 Then
                Dim drv As DataRowView = dvwStandardWeights(0)
                drv("ExcludeWeight") = dr.Cells("ExcludeWeight").Value
                drv("Weight") = dr.Cells("Weight").Value
            End If
            ' AcceptChanges commits the edited values in the underlying table and marks its rows
            ' Unchanged.
            dvwStandardWeights.Table.AcceptChanges()
        Next

        For Each dr As DataGridViewRow In dgvPreferenceWeights.Rows
            ' Preferences need both keys: WeightType 3 with Value 7 gives WeightType = 3 AND Value
            ' = 7, and only a single match is updated.
            dvwPreferenceWeights.RowFilter = "WeightType = " & dr.Cells("WeightType").Value & " AND Value = " & dr.Cells("Value").Value
            If dvwPreferenceWeights.Count = 1 Then
                Dim drv As DataRowView = dvwPreferenceWeights(0)
                drv("Include") = dr.Cells("Include").Value
                drv("ExcludeWeight") = dr.Cells("ExcludeWeight").Value
                drv("Weight") = dr.Cells("Weight").Value
                drv("IgnoreRequirements") = dr.Cells("IgnoreRequirements").Value
            End If
            dvwStandardWeights.Table.AcceptChanges()
        Next
        ' Excluded rooms are taken from the room picker, which FillForm seeded with the scenario's
        ' list when it had one.
        CType(TELLERAObject, Scenario).ExcludedRooms = rpRooms.Rooms
    End Sub

    ''' <summary>
    ''' Labels are built from the room and SIS titles in settings, so a RoomTitlePlural of Halls
    ''' makes the tab read Excluded Halls.
    ''' </summary>
    Protected Overrides Sub SetLabels()
        MyBase.SetLabels()
        tabExcludedRooms.Text = "Excluded " & Variables.TELLERASettings.RoomTitlePlural
        chkElevateSISRoomMatchesRoomRequired.Text = "Elevate Matching " & Variables.TELLERASettings.SISTitle & " " & Variables.TELLERASettings.RoomTitleSingular & "/" & Variables.TELLERASettings.RoomTitleSingular & " Required:"
    End Sub

#End Region

End Class
