' Event handlers and order-by logic for the data-extraction edit form, working on the BrowseFilter
' held in TELLERAObject and on the dvwFields view. Most buttons and grid double-clicks hand off to
' helper routines of the form, and the handlers with their own logic route exceptions to
' ErrorHandler. Changing the filter type clears the BrowseFilter and sets its mode. It then
' rebuilds the navigator list, enables or disables the browser, navigator and chart controls, and
' reloads the field list. Adding or removing order-by fields turns each grid row into a
' BrowseField, updates OrderByFields, writes OrderBySequence into the matching dvwFields row,
' commits the table, redraws the lists and sets DataChanged.
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals.Functions

Partial Public Class frmDataExtractionEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Recomputes the display-field move buttons each time the selection in the chosen-fields grid
    ''' changes.
    ''' </summary>
    Private Sub dgvSelected_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvSelected.SelectionChanged
        SetMoveButtons()
    End Sub

    ''' <summary>
    ''' Does the same for the order-by move buttons when the order-by selection changes.
    ''' </summary>
    Private Sub dgvOrderBySelected_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvOrderBySelected.SelectionChanged
        SetOrderByMoveButtons()
    End Sub

    ''' <summary>
    ''' The Remove button and a double-click on the filter grid both run RemoveFilter with its
    ''' default argument.
    ''' </summary>
    Private Sub btnRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRemove.Click, dgvFilter.DoubleClick
        RemoveFilter()
    End Sub

    ''' <summary>
    ''' Reset passes True to RemoveFilter, so it takes a different path from the single Remove
    ''' above.
    ''' </summary>
    Private Sub btnResetFilter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnResetFilter.Click
        RemoveFilter(True)
    End Sub

    ''' <summary>
    ''' Previews the extraction, but only once at least one display field has been chosen.
    ''' </summary>
    Private Sub btnPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        Try
            ' With no display fields the user gets a message and is moved to the Fields tab, and
            ' no data is fetched.
            If Me.dgvSelected.Rows.Count = 0 Then
                MessageBox.Show("No Display Fields have been selected.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.tabItem.SelectedTab = Me.tabFields
                Exit Sub
            End If
            ' The filter is initialized before GetData so the fetch runs against the current
            ' settings.
            Me.InitializeFilter()
            Me.GetData()
        Catch Excep As Exception
            ErrorHandler(Excep)
        End Try
    End Sub

    ''' <summary>
    ''' A double-click on the available-fields grid acts the same as the Add button.
    ''' </summary>
    Private Sub btnAddSelected_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddSelected.Click, dgvAvailable.DoubleClick
        AddDisplayFields()
    End Sub

    ''' <summary>
    ''' False removes only the selected display fields, while Remove All below passes True.
    ''' </summary>
    Private Sub btnRemoveSelected_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRemoveSelected.Click, dgvSelected.DoubleClick
        RemoveDisplayFields(False)
    End Sub

    Private Sub btnRemoveAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRemoveAll.Click
        RemoveDisplayFields(True)
    End Sub

    ''' <summary>
    ''' Runs on both a committed selection and a validated value, so typing and picking go through
    ''' the same reset.
    ''' </summary>
    Private Sub cboFilterType_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFilterType.SelectionChangeCommitted, cboFilterType.SelectedValueValidated
        Try
            ' When the combo reports no selected value, the mode falls back to Employees, so the
            ' casts below always get a value.
            If (Me.cboFilterType.CheckValueSelected = Constants.EMSIDNothing) Then
                Me.cboFilterType.SelectedValue = BrowseMode.Employees
            End If
            ' Changing the mode throws away the current filter contents before the new mode is
            ' set.
            CType(TELLERAObject, BrowseFilter).Clear()
            ' BrowseMode and FilterType both take the same combo value.
            CType(TELLERAObject, BrowseFilter).BrowseMode = CType(cboFilterType.SelectedValue, BrowseMode)
            CType(TELLERAObject, BrowseFilter).FilterType = CType(cboFilterType.SelectedValue, BrowseMode)

            ' The navigator list is rebound on every mode change, so the WorkOrders branch below
            ' sets index 0 on the fresh list. Employees and Locations enable the navigator combo
            ' to follow the checkbox, as chkDisplayInBrowser_CheckedChanged does.
            cboOpenInNavigator.DataSource = OpenNavigatorModes()
            Select Case CType(TELLERAObject, BrowseFilter).BrowseMode
                Case BrowseMode.Employees, BrowseMode.Locations
                    chkDisplayInBrowser.Enabled = True
                    lblDisplayInBrowser.Enabled = True
                    cboOpenInNavigator.Enabled = chkDisplayInBrowser.Checked
                    lblOpenInNavigator.Enabled = chkDisplayInBrowser.Checked
                ' WorkOrders keeps the browser checkbox usable but forces the first navigator
                ' entry and locks the navigator combo.
                Case BrowseMode.WorkOrders
                    chkDisplayInBrowser.Enabled = True
                    lblDisplayInBrowser.Enabled = True
                    cboOpenInNavigator.SelectedIndex = 0
                    cboOpenInNavigator.Enabled = False
                    lblOpenInNavigator.Enabled = False
                ' Every other mode unchecks and disables the browser checkbox. Unchecking it
                ' raises chkDisplayInBrowser_CheckedChanged, which resets and disables the
                ' navigator.
                Case Else
                    chkDisplayInBrowser.Checked = False
                    chkDisplayInBrowser.Enabled = False
                    lblDisplayInBrowser.Enabled = False
            End Select

            ' Only Reports may pick a chart type. Every other mode resets the chart to None and
            ' calls setChart so that no chart stays active.
            Select Case CType(TELLERAObject, BrowseFilter).BrowseMode
                Case BrowseMode.Reports
                    pnlChartType.Enabled = True
                Case Else
                    pnlChartType.Enabled = False
                    cboChartType.SelectedValue = ChartType.None
                    setChart()
            End Select
            ' The field list is rebuilt last, after the mode and the controls match the new filter
            ' type.
            SetFieldList()
        Catch Excep As Exception
            ErrorHandler(Excep)
        End Try
    End Sub

    Private Sub btnMoveUp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMoveUp.Click
        MoveFieldsUp()
    End Sub

    Private Sub btnMoveDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMoveDown.Click
        MoveFieldsDown()
    End Sub

    ''' <summary>
    ''' Keeps Preview level with Cancel after each resize.
    ''' </summary>
    Private Sub frmDataExtractionEdit_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Try
            btnPreview.Top = btnCancel.Top
        Catch Excep As Exception
            ErrorHandler(Excep)
        End Try
    End Sub

    ''' <summary>
    ''' A double-click on the fields grid adds an advanced field filter, the same as the Add button.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click, dgvFields.DoubleClick
        SetAdvancedFieldFilter()
    End Sub

    ''' <summary>
    ''' Keeps the navigator combo in step with the browser checkbox.
    ''' cboFilterType_SelectionChangeCommitted applies the same rule when the mode changes.
    ''' </summary>
    Private Sub chkDisplayInBrowser_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDisplayInBrowser.CheckedChanged
        Try
            ' Unchecking resets the navigator choice to None, so no navigator mode is left behind
            ' while browsing is off.
            If chkDisplayInBrowser.Checked = False Then
                cboOpenInNavigator.SelectedValue = BrowseFilter.OpenNavigatorMode.None
            End If
            ' Only Employees and Locations let the navigator follow the checkbox. In every other
            ' mode it stays disabled.
            If CType(TELLERAObject, BrowseFilter).BrowseMode = BrowseMode.Employees OrElse CType(TELLERAObject, BrowseFilter).BrowseMode = BrowseMode.Locations Then
                cboOpenInNavigator.Enabled = chkDisplayInBrowser.Checked
                lblOpenInNavigator.Enabled = chkDisplayInBrowser.Checked
            Else
                cboOpenInNavigator.Enabled = False
                lblOpenInNavigator.Enabled = False
            End If

        Catch Excep As Exception
            ErrorHandler(Excep)
        End Try
    End Sub

    ''' <summary>
    ''' The window caption follows the description as the user types.
    ''' </summary>
    Private Sub txtDescription_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDescription.TextChanged
        Try
            Me.Text = txtDescription.Text
        Catch Excep As Exception
            ErrorHandler(Excep)
        End Try

    End Sub

    ''' <summary>
    ''' Both a committed pick and a validated value in the user combo re-run SetUsers.
    ''' </summary>
    Private Sub cboUser_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboUser.SelectionChangeCommitted, cboUser.SelectedValueValidated
        SetUsers()
    End Sub


    ''' <summary>
    ''' A double-click on the available order-by grid adds fields, the same as the button.
    ''' </summary>
    Private Sub btnOrderByAddSelected_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOrderByAddSelected.Click, dgvOrderByAvailable.DoubleClick
        AddOrderByFields()
    End Sub

    ''' <summary>
    ''' False removes only the selected order-by rows.
    ''' </summary>
    Private Sub btnOrderByRemoveSelected_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOrderByRemoveSelected.Click, dgvOrderBySelected.DoubleClick
        RemoveOrderByFields(False)

    End Sub

    ''' <summary>
    ''' True removes every row in the selected order-by grid.
    ''' </summary>
    Private Sub btnOrderByRemoveAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOrderByRemoveAll.Click
        RemoveOrderByFields(True)

    End Sub

    Private Sub btnOrderByMoveDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOrderByMoveDown.Click
        MoveOrderByFieldsDown()
    End Sub

    Private Sub btnOrderByMoveUp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOrderByMoveUp.Click
        MoveOrderByFieldsUp()

    End Sub

    ''' <summary>
    ''' The top-N count can only be edited while Select Top is checked.
    ''' </summary>
    Private Sub chkSelectTop_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSelectTop.CheckedChanged
        Try
            numTop.Enabled = chkSelectTop.Checked
            ' Unchecking sets the count to 0, so a hidden limit is not kept.
            If chkSelectTop.Checked = False Then
                numTop.Value = 0
            End If
        Catch Excep As Exception
            ErrorHandler(Excep)
        End Try
    End Sub

    ''' <summary>
    ''' Each keystroke in the search box re-runs SetDisplayFields.
    ''' </summary>
    Private Sub txtFieldSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFieldSearch.TextChanged
        SetDisplayFields()
    End Sub

    ''' <summary>
    ''' Either a committed or a validated chart type redraws the chart.
    ''' </summary>
    Private Sub cboChartType_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboChartType.SelectionChangeCommitted, cboChartType.SelectedValueValidated
        setChart()
    End Sub

    ''' <summary>
    ''' Each keystroke in the filter search box refreshes the filter field list.
    ''' </summary>
    Private Sub txtFilterFieldSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFilterFieldSearch.TextChanged
        Me.SetFilterFields()
    End Sub


    Private Sub FilterEditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilterEditToolStripMenuItem.Click
        EditFilter()
    End Sub


#End Region
#Region "Overides"


    ''' <summary>
    ''' SetTabs runs only on the first activation of this form instance. Later activations only call
    ''' the base method.
    ''' </summary>
    Protected Overrides Sub FormActivated()
        ' A Static local keeps its value between calls, so this flag stays True after the first
        ' activation.
        Static blnActivated As Boolean
        ' The base call sits outside the Try, so its exceptions are not sent to ErrorHandler here.
        MyBase.FormActivated()
        Try
            If Not blnActivated Then
                blnActivated = True
                Me.SetTabs()
            End If
        Catch Excep As Exception
            ErrorHandler(Excep)
        End Try
    End Sub

#End Region

#Region "Orderby"

    ''' <summary>
    ''' Moves the selected rows from the available order-by grid into the BrowseFilter's
    ''' OrderByFields and numbers them in dvwFields.
    ''' </summary>
    Private Sub AddOrderByFields()
        Try
            Dim oField As BrowseField = Nothing
            Dim intIndex As Integer
            ' The sequence counts down from the current count plus the new count. With 2 fields
            ' already ordered and 3 selected, the rows found in dvwFields get 5, 4 and 3 in loop
            ' order.
            intIndex = Me.dgvOrderBySelected.Rows.Count + Me.dgvOrderByAvailable.SelectedRows.Count
            For Each oRow As DataGridViewRow In Me.dgvOrderByAvailable.SelectedRows
                ' Cleared for each row so a match from the previous row is not reused.
                oField = Nothing
                ' The branch follows the combo's mode. Cell 2 holds the field code and cell 3 the
                ' UDF ID passed to FindFieldUDF.
                Select Case CType(cboFilterType.SelectedValue, BrowseMode)
                    Case BrowseMode.Employees, BrowseMode.Reports
                        Select Case CType(oRow.Cells(2).Value, BrowseFieldType)
                            Case BrowseFieldType.UDFEmployeeYearMonth, BrowseFieldType.UDFEmployeeTimeUnits
                                oField = CType(TELLERAObject, BrowseFilter).FindFieldUDF(ParentType.Employee, CType(oRow.Cells(3).Value, Integer))
                            Case BrowseFieldType.UDFvendorAdmin
                                oField = CType(TELLERAObject, BrowseFilter).FindFieldUDF(ParentType.Vendor, CType(oRow.Cells(3).Value, Integer))
                            Case BrowseFieldType.UDFencroachments
                                oField = CType(TELLERAObject, BrowseFilter).FindFieldUDF(ParentType.ResourceAgegancy, CType(oRow.Cells(3).Value, Integer))
                            Case BrowseFieldType.UDFpermits
                                oField = CType(TELLERAObject, BrowseFilter).FindFieldUDF(ParentType.Permit, CType(oRow.Cells(3).Value, Integer))
                        End Select
                    ' Vehicles compares cell 2 as an Integer against UDFVehicle and looks it up
                    ' with the Vehicle parent type.
                    Case BrowseMode.Vehicles
                        Select Case CType(oRow.Cells(2).Value, Integer)
                            Case BrowseFieldType.UDFVehicle
                                oField = CType(TELLERAObject, BrowseFilter).FindFieldUDF(ParentType.Vehicle, CType(oRow.Cells(3).Value, Integer))
                        End Select
                    ' Locations resolves code 4571 with the Location parent type. Any other code
                    ' falls through to FindField.
                    Case BrowseMode.Locations
                        Select Case CType(oRow.Cells(2).Value, Integer)
                            Case 4571
                                oField = CType(TELLERAObject, BrowseFilter).FindFieldUDF(ParentType.Location, CType(oRow.Cells(3).Value, Integer))
                        End Select
                End Select
                ' Rows that no UDF lookup matched are found by field code. FindField is called
                ' with False first, then with the overload that takes only the code if that gives
                ' Nothing.
                If oField Is Nothing Then
                    oField = CType(TELLERAObject, BrowseFilter).FindField(CType(oRow.Cells(2).Value, Integer), False)
                    If oField Is Nothing Then oField = CType(TELLERAObject, BrowseFilter).FindField(CType(oRow.Cells(2).Value, Integer))
                End If

                ' Rows that resolve to no BrowseField are skipped and do not use up a sequence
                ' number.
                If oField IsNot Nothing Then
                    CType(TELLERAObject, BrowseFilter).OrderByFields.Add(oField)
                    ' Narrows dvwFields to the row with this ID so its OrderBySequence can be
                    ' written.
                    dvwFields.RowFilter = "ID = " & oRow.Cells("ID").Value
                    ' The sequence is written, and the counter lowered, only when exactly one row
                    ' matches. Zero or duplicate matches leave dvwFields unchanged for that row.
                    If dvwFields.Count = 1 Then
                        dvwFields.Item(0).Item("OrderBySequence") = intIndex
                        intIndex -= 1
                    End If
                End If
            Next
            ' Commits the sequence edits in the table before the order-by grids are rebuilt from
            ' it.
            dvwFields.Table.AcceptChanges()
            SetOrderByFields()
            DataChanged = True
        Catch Excep As Exception
            ErrorHandler(Excep)
        End Try
    End Sub

    ''' <summary>
    ''' Removes order-by fields, either every row in the selected grid or just the highlighted ones,
    ''' using the same row-to-field lookup as AddOrderByFields.
    ''' </summary>
    Private Sub RemoveOrderByFields(ByVal blnRemoveAll As Boolean)
        Try
            Dim oField As BrowseField = Nothing
            ' Collects the matching entries first so they are removed after the loop over
            ' OrderByFields has finished.
            Dim listFields As New List(Of BrowseField)()
            If blnRemoveAll = True Then
                ' The remove-all path walks every row of the selected grid and ignores the
                ' selection.
                For Each oRow As DataGridViewRow In Me.dgvOrderBySelected.Rows
                    oField = Nothing
                    Select Case CType(Me.cboFilterType.SelectedValue, BrowseMode)
                        Case BrowseMode.Employees, BrowseMode.Reports
                            Select Case CType(oRow.Cells(2).Value, BrowseFieldType)
                                Case BrowseFieldType.UDFEmployeeYearMonth
                                    oField = CType(TELLERAObject, BrowseFilter).FindFieldUDF(ParentType.Employee, CType(oRow.Cells(3).Value, Integer))
                                Case BrowseFieldType.UDFEmployeeTimeUnits
                                    oField = CType(TELLERAObject, BrowseFilter).FindFieldUDF(ParentType.Employee, CType(oRow.Cells(3).Value, Integer))
                                Case BrowseFieldType.UDFvendorAdmin
                                    oField = CType(TELLERAObject, BrowseFilter).FindFieldUDF(ParentType.Vendor, CType(oRow.Cells(3).Value, Integer))
                                Case BrowseFieldType.UDFencroachments
                                    oField = CType(TELLERAObject, BrowseFilter).FindFieldUDF(ParentType.ResourceAgegancy, CType(oRow.Cells(3).Value, Integer))
                                Case BrowseFieldType.UDFpermits
                                    oField = CType(TELLERAObject, BrowseFilter).FindFieldUDF(ParentType.Permit, CType(oRow.Cells(3).Value, Integer))
                            End Select
                        Case BrowseMode.Vehicles
                            Select Case CType(oRow.Cells(2).Value, Integer)
                                Case BrowseFieldType.UDFVehicle
                                    oField = CType(TELLERAObject, BrowseFilter).FindFieldUDF(ParentType.Vehicle, CType(oRow.Cells(3).Value, Integer))
                            End Select

                        Case BrowseMode.Locations
                            Select Case CType(oRow.Cells(2).Value, Integer)
                                Case 4571
                                    oField = CType(TELLERAObject, BrowseFilter).FindFieldUDF(ParentType.Location, CType(oRow.Cells(3).Value, Integer))
                            End Select
                    End Select
                    ' Falls back to lookup by field code, with the same two-step FindField call
                    ' used when adding.
                    If oField Is Nothing Then
                        oField = CType(TELLERAObject, BrowseFilter).FindField(CType(oRow.Cells(2).Value, Integer), False)
                        If oField Is Nothing Then oField = CType(TELLERAObject, BrowseFilter).FindField(CType(oRow.Cells(2).Value, Integer))
                    End If

                    If oField IsNot Nothing Then
                        ' Emptied for each grid row so only that row's matches get removed.
                        listFields.Clear()

                        For Each ofld As BrowseField In CType(TELLERAObject, BrowseFilter).OrderByFields
                            Select Case oField.Field
                                ' For these field codes, entries must also match on UDFID. With
                                ' two entries of code 75 and UDFIDs 3 and 8, removing the row for
                                ' UDFID 3 leaves the UDFID 8 entry in place.
                                Case 75, 106, 193, 224, 225, 3433, 4571
                                    If (oField.Field = ofld.Field AndAlso oField.UDFID = ofld.UDFID) Then
                                        listFields.Add(ofld)
                                    End If
                                ' For any other code, every entry with the same Field is removed,
                                ' including duplicates.
                                Case Else
                                    If oField.Field = ofld.Field Then
                                        listFields.Add(ofld)
                                    End If
                            End Select


                        Next

                        ' Removal runs in a separate pass so OrderByFields is not changed during
                        ' the For Each above. The loop reuses oField as its variable.
                        For Each oField In listFields
                            CType(TELLERAObject, BrowseFilter).OrderByFields.Remove(oField)
                        Next

                        ' Sets the removed field's OrderBySequence in dvwFields to 0, but only
                        ' when exactly one row has that ID.
                        dvwFields.RowFilter = "ID = " & oRow.Cells("ID").Value
                        If dvwFields.Count = 1 Then
                            dvwFields.Item(0).Item("OrderBySequence") = 0
                        End If
                    End If
                Next
            Else
                ' The selected-only path repeats the same lookup and removal for the highlighted
                ' rows only.
                For Each oRow As DataGridViewRow In Me.dgvOrderBySelected.SelectedRows
                    oField = Nothing
                    Select Case CType(Me.cboFilterType.SelectedValue, BrowseMode)
                        Case BrowseMode.Employees, BrowseMode.Reports
                            Select Case CType(oRow.Cells(2).Value, BrowseFieldType)
                                Case BrowseFieldType.UDFEmployeeYearMonth
                                    oField = CType(TELLERAObject, BrowseFilter).FindFieldUDF(ParentType.Employee, CType(oRow.Cells(3).Value, Integer))
                                Case BrowseFieldType.UDFEmployeeTimeUnits
                                    oField = CType(TELLERAObject, BrowseFilter).FindFieldUDF(ParentType.Employee, CType(oRow.Cells(3).Value, Integer))
                                Case BrowseFieldType.UDFvendorAdmin
                                    oField = CType(TELLERAObject, BrowseFilter).FindFieldUDF(ParentType.Vendor, CType(oRow.Cells(3).Value, Integer))
                                Case BrowseFieldType.UDFencroachments
                                    oField = CType(TELLERAObject, BrowseFilter).FindFieldUDF(ParentType.ResourceAgegancy, CType(oRow.Cells(3).Value, Integer))
                                Case BrowseFieldType.UDFpermits
                                    oField = CType(TELLERAObject, BrowseFilter).FindFieldUDF(ParentType.Permit, CType(oRow.Cells(3).Value, Integer))
                            End Select
                        Case BrowseMode.Vehicles
                            Select Case CType(oRow.Cells(2).Value, Integer)
                                Case BrowseFieldType.UDFVehicle
                                    oField = CType(TELLERAObject, BrowseFilter).FindFieldUDF(ParentType.Vehicle, CType(oRow.Cells(3).Value, Integer))
                            End Select
                        Case BrowseMode.Locations
                            Select Case CType(oRow.Cells(2).Value, Integer)
                                Case 4571
                                    oField = CType(TELLERAObject, BrowseFilter).FindFieldUDF(ParentType.Location, CType(oRow.Cells(3).Value, Integer))
                            End Select
                    End Select

                    ' Like the remove-all path, rows not matched as UDF fields are found by field
                    ' code.
                    If oField Is Nothing Then
                        oField = CType(TELLERAObject, BrowseFilter).FindField(CType(oRow.Cells(2).Value, Integer), False)
                        If oField Is Nothing Then oField = CType(TELLERAObject, BrowseFilter).FindField(CType(oRow.Cells(2).Value, Integer))
                    End If

                    If oField IsNot Nothing Then

                        listFields.Clear()

                        For Each ofld As BrowseField In CType(TELLERAObject, BrowseFilter).OrderByFields
                            Select Case oField.Field
                                ' Uses the same code list as the remove-all path, so the two paths
                                ' match entries the same way.
                                Case 75, 106, 193, 224, 225, 3433, 4571
                                    If (oField.Field = ofld.Field AndAlso oField.UDFID = ofld.UDFID) Then
                                        listFields.Add(ofld)
                                    End If
                                Case Else
                                    If oField.Field = ofld.Field Then
                                        listFields.Add(ofld)
                                    End If
                            End Select


                        Next

                        For Each oField In listFields
                            CType(TELLERAObject, BrowseFilter).OrderByFields.Remove(oField)
                        Next


                        dvwFields.RowFilter = "ID = " & oRow.Cells("ID").Value
                        If dvwFields.Count = 1 Then
                            dvwFields.Item(0).Item("OrderBySequence") = 0
                        End If
                    End If
                Next
            End If
            ' Commits the sequence changes, rebuilds both order-by grids and flags the form as
            ' changed, even when no row resolved to a field.
            dvwFields.Table.AcceptChanges()
            SetOrderByFields()
            DataChanged = True
        Catch Excep As Exception
            ErrorHandler(Excep)
        End Try
    End Sub

#End Region

End Class
