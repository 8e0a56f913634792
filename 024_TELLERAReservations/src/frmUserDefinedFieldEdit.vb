' Edits one user-defined field value on a parent record and shows the extra dependent fields that
' the chosen list items bring in. The field picker sets which input panel is shown: date, number,
' text, a single-choice combo or a checkbox grid. Picking a list item runs SetDependencies, which
' asks the database for dependent fields and rebuilds their controls, carrying over values already
' typed. FillForm must run before SetDependencies, because it creates the cache that
' SetDependencies clears and refills. GetFieldValues writes the edits back to the
' UserDefinedField, including the item IDs that were deselected and the current dependent values.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports TELLERA.Common.LocalList
Imports TELLERA.Common.List
Imports Constants = TELLERA.Common.Constants

Public Class frmUserDefinedFieldEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    ''' <summary>
    ''' Scratch list used by GetFieldValues to hold the IDs checked in the multi-select grid at save
    ''' time.
    ''' </summary>
    Dim gintItems As New List(Of Integer)
    ''' <summary>
    ''' IDs selected when SetUserDefinedField last ran. GetFieldValues compares the current
    ''' selection against this list to find which items were deselected.
    ''' </summary>
    Dim gintSelected As List(Of Integer)
    ''' <summary>
    ''' Values from the dependent controls, saved just before SetDependencies disposes them, so that
    ''' rebuilt controls can keep what the user entered. FillForm creates this list.
    ''' </summary>
    Dim gDependentUDFs As List(Of TELLERA.Common.BaseObjects.DependentUDF)
    ''' <summary>
    ''' Live dependent-field controls now hosted in pnlList, in the order they were added;
    ''' GetFieldValues reads their values from here.
    ''' </summary>
    Dim _DependentUDFs As List(Of DependentUDFControl)

    Private Property DependentUDFs() As List(Of DependentUDFControl)
        Get
            Return _DependentUDFs
        End Get
        Set(ByVal Value As List(Of DependentUDFControl))
            _DependentUDFs = Value
        End Set
    End Property

    Public Sub New(ByVal objUserDefinedField As UserDefinedField)
        MyBase.New(objUserDefinedField)
        ' The list is created before InitializeComponent, so it already exists if a
        ' designer-raised event reaches SetDependencies or GetFieldValues.
        DependentUDFs = New List(Of DependentUDFControl)
        InitializeComponent()
    End Sub

    Private Sub cboField_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboField.SelectionChangeCommitted, cboField.SelectedValueValidated
        ' Restores the picker to fill its panel before the field changes; SetDependencies shrinks
        ' it again if dependents appear.
        pnlMultiSelect.Dock = DockStyle.Fill
        ' The overload without an argument passes True, so the new field's default value replaces
        ' whatever the inputs held.
        SetUserDefinedField()
    End Sub

    Private Sub cboFieldValue_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFieldValue.Leave
        Try
            ' Leaving the combo with nothing chosen still runs SetDependencies. That removes the
            ' old dependent controls and then stops early, because no item is selected.
            If cboFieldValue.CheckValueSelected = Constants.EMSIDNothing Then
                pnlMultiSelect.Dock = DockStyle.Fill
                SetDependencies()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnView.Click, dgvHistory.DoubleClick
        ViewHistory()
    End Sub

    Private Sub frmUserDefinedFieldEdit_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Try
            ' Recomputes the last grid column's width so the picker keeps filling its panel after
            ' the form is resized.
            If pnlMultiSelect.Visible Then
                dgvPicker.SetLastColumnWidth()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cboFieldValue_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFieldValue.SelectionChangeCommitted, cboFieldValue.SelectedValueValidated
        ' Each committed change of the chosen item rebuilds the dependent-field controls for that
        ' item.
        SetDependencies()
    End Sub

    Private Sub dgvPicker_CheckChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs, ByVal blnChecked As Boolean) Handles dgvPicker.CheckChanged
        ' Checking or unchecking any grid row rebuilds the dependent controls. SetDependencies
        ' reads EditedFormattedValue, so a pending check edit is counted.
        SetDependencies()
    End Sub

    Protected Overrides Sub FillForm()
        Try
            MyBase.FillForm()

            ' Empty cache; the first SetDependencies call has no earlier dependent values to carry
            ' over.
            gDependentUDFs = New List(Of TELLERA.Common.BaseObjects.DependentUDF)

            dgvHistory.DateFormat = Variables.TELLERAUser.FormatDateTimeShort
            dgvPicker.ColumnsVisible = 3
            dgvPicker.HiddenColumns.Add(0)

            With DirectCast(TELLERAObject, UserDefinedField)

                ' For a record that already exists, the combo must not offer a blank choice, so
                ' the field type can't be cleared.
                If .ID <> 0 Then
                    cboField.SelectNothingFlag = False
                End If

                calFieldValue.DateFormat = Variables.TELLERAUser.FormatDateShort
                ' Sets the field type from the object before any panel is chosen. The IsChild test
                ' below reads the combo's selected item, which depends on this assignment.
                cboField.SelectedValue = .UDFTypeID
                dgvHistory.DataSource = History(Constants.ParentType.UDF, .ID, .AllowMultiSelect)

                Dim drv As DataRowView = CType(cboField.SelectedItem, DataRowView)
                ' A field flagged IsChild in its definition row can't have its type changed, so
                ' the picker is locked.
                If Not drv Is Nothing AndAlso CBool(drv("IsChild")) Then
                    cboField.Enabled = False
                End If

                Select Case .FieldType
                    Case Constants.UDFFieldType.DateTime
                        pnlDate.Visible = True
                        If IsDate(DirectCast(TELLERAObject, UserDefinedField).FieldValue) Then calFieldValue.DateSelected = CDate(DirectCast(TELLERAObject, UserDefinedField).FieldValue)

                    Case Constants.UDFFieldType.Definition

                        If .AllowMultiSelect Then

                            Label2.Text = "Values:"
                            dgvPicker.DataSource = UDFDefinitionItems(CInt(cboField.SelectedValue), False)
                            pnlComboBox.Visible = False

                            ' A multi-select value is stored as comma-separated item IDs. A row is
                            ' checked only when its ID text matches a part exactly, with no
                            ' trimming: "3,7" checks rows 3 and 7, but "3, 7" yields " 7" and
                            ' leaves row 7 unchecked.
                            Dim arr As New List(Of String)(DirectCast(TELLERAObject, UserDefinedField).FieldValue.Split(CChar(",")))
                            For Each Row As DataGridViewRow In dgvPicker.Rows
                                If arr.IndexOf(Row.Cells("ID").Value.ToString) > -1 Then
                                    Row.Cells("Checked").Value = True
                                End If
                            Next

                        Else

                            cboFieldValue.DataSource = UDFDefinitionItems(.UDFTypeID, False)
                            pnlComboBox.Visible = True
                            cboFieldValue.SelectedValue = .FieldValue

                        End If

                        ' Builds the dependent controls for the values just loaded, so an existing
                        ' record opens with its dependents shown.
                        SetDependencies()

                    Case Constants.UDFFieldType.Numeric

                        pnlNumber.Visible = True
                        If DirectCast(TELLERAObject, UserDefinedField).FieldValue = String.Empty Then
                            ' An empty stored value loads as -9999, the same value
                            ' SetUserDefinedField uses when a numeric field has no default.
                            txtFieldValueNumeric.Value = -9999
                        Else
                            txtFieldValueNumeric.Value = CDbl(DirectCast(TELLERAObject, UserDefinedField).FieldValue)
                            If txtFieldValueNumeric.Value = -9999 Then txtFieldValueNumeric.Text = -9999
                        End If

                    Case Constants.UDFFieldType.Text

                        pnlText.Visible = True
                        txtFieldValue.Text = CStr(DirectCast(TELLERAObject, UserDefinedField).FieldValue)

                End Select

                ' For a saved record this sets panel layout and records the selection in
                ' gintSelected. Passing False keeps the loaded values instead of applying the
                ' definition's defaults.
                If TELLERAObject.ID <> 0 Then
                    SetUserDefinedField(False)
                End If

            End With

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Protected Overrides Sub FormActivated()
        ' The Static flag is set after the first pass, so the blank-and-default step below runs
        ' once per form, not on every reactivation.
        Static blnActivating As Boolean    'has form been activated yet - prevents multiple activations
        MyBase.FormActivated()
        Try
            If Not blnActivating Then
                ' Only a new record starts with no field chosen; SetUserDefinedField then disables
                ' the input area until a field is picked.
                If TELLERAObject.ID = 0 Then
                    cboField.SelectNothing()
                    SetUserDefinedField()
                End If
            End If
            blnActivating = True
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub SetUserDefinedField()
        SetUserDefinedField(True)
    End Sub

    ''' <summary>
    ''' Shows the one input panel that fits the selected field definition. When blnUpdateValue is
    ''' True it also loads the definition's DefaultValue. It always resets ClearParentItemIDs and
    ''' retakes the gintSelected snapshot that GetFieldValues compares against later.
    ''' </summary>
    Private Sub SetUserDefinedField(ByVal blnUpdateValue As Boolean)
        Try
            DirectCast(TELLERAObject, UserDefinedField).ClearParentItemIDs = New List(Of Integer)

            gintSelected = New List(Of Integer)
            Label2.Text = "Value:"

            ' With no field chosen, the whole value area is disabled and only the text panel is
            ' shown.
            If cboField.CheckValueSelected = Constants.EMSIDNothing Then
                pnlBase.Enabled = False
                pnlText.Visible = True
                pnlNonList.Visible = True

            Else

                pnlBase.Enabled = True

                Dim drv As DataRowView = CType(cboField.SelectedItem, DataRowView)

                Select Case CType(drv("FieldType"), Constants.UDFFieldType)
                    Case Constants.UDFFieldType.DateTime
                        If blnUpdateValue Then
                            ' An empty or null default clears the date to Date.MinValue. A default
                            ' that isn't a valid date leaves the current date unchanged.
                            If drv Is Nothing OrElse Nz(drv("DefaultValue"), String.Empty).ToString.Length = 0 Then
                                calFieldValue.DateSelected = Date.MinValue
                            ElseIf IsDate(drv("DefaultValue")) Then
                                calFieldValue.DateSelected = CDate(drv("DefaultValue"))
                            End If
                        End If
                        pnlNonList.Visible = True
                        pnlList.Visible = False
                        pnlDate.Visible = True
                        pnlDate.Enabled = True
                        pnlComboBox.Visible = False
                        pnlNumber.Visible = False
                        pnlText.Visible = False
                        pnlMultiSelect.Visible = False

                    Case Constants.UDFFieldType.Definition

                        pnlNonList.Visible = False
                        pnlList.Visible = True
                        ' AllowMultiSelect is 0 for a single-choice combo; any other value shows
                        ' the checkbox grid.
                        If CInt(drv("AllowMultiSelect")) = 0 Then
                            pnlComboBox.Visible = True
                            pnlComboBox.Enabled = True
                            pnlMultiSelect.Visible = False
                            pnlMultiSelect.Enabled = False
                        Else   'combo box with checkboxes
                            Label2.Text = "Values:"
                            pnlMultiSelect.Visible = True
                            pnlMultiSelect.Enabled = True
                            pnlComboBox.Visible = False
                            pnlComboBox.Enabled = False
                        End If

                        If blnUpdateValue Then
                            If CInt(drv("AllowMultiSelect")) = 0 Then
                                cboFieldValue.DataSource = UDFDefinitionItems(CInt(cboField.SelectedValue), False)
                                If drv Is Nothing OrElse Nz(drv("DefaultValue"), String.Empty).ToString.Length = 0 Then
                                    cboFieldValue.SelectNothing()
                                Else
                                    cboFieldValue.SelectedValue = drv("DefaultValue")
                                End If

                            Else
                                dgvPicker.DataSource = UDFDefinitionItems(CInt(cboField.SelectedValue), False)
                                ' Checks the rows whose IDs appear in the comma-separated default,
                                ' with the same exact-text matching that FillForm uses.
                                If Not drv Is Nothing AndAlso Nz(drv("DefaultValue"), String.Empty) <> String.Empty Then

                                    Dim arr As New List(Of String)(drv("DefaultValue").ToString.Split(CChar(",")))
                                    For Each Row As DataGridViewRow In dgvPicker.Rows
                                        If arr.IndexOf(Row.Cells("ID").Value.ToString) > -1 Then
                                            Row.Cells("Checked").Value = True
                                        End If
                                    Next

                                End If

                                dgvPicker.SetLastColumnWidth()

                            End If
                        End If

                        ' Takes the snapshot after any defaults are applied. For a saved record,
                        ' where FillForm passed False, it holds the values that were stored.
                        If CInt(drv("AllowMultiSelect")) = 0 Then
                            If cboFieldValue.CheckValueSelected <> Constants.EMSIDNothing Then gintSelected.Add(CInt(cboFieldValue.SelectedValue))
                        Else
                            For Each Row As DataGridViewRow In dgvPicker.Rows
                                If Nz(Row.Cells("Checked").Value, False) Then
                                    gintSelected.Add(CInt(Row.Cells("ID").Value))
                                End If
                            Next
                        End If

                        pnlDate.Visible = False
                        pnlNumber.Visible = False
                        pnlText.Visible = False

                        SetDependencies()

                    Case Constants.UDFFieldType.Numeric
                        If blnUpdateValue Then
                            ' With no definition row the number becomes 0. An empty default gives
                            ' -9999, and any other default must convert to Double.
                            If drv Is Nothing Then
                                txtFieldValueNumeric.Value = 0
                            ElseIf Nz(drv("DefaultValue"), String.Empty).ToString.Length = 0 Then
                                txtFieldValueNumeric.Value = -9999
                            Else
                                txtFieldValueNumeric.Value = CDbl(drv("DefaultValue"))
                            End If
                        End If
                        pnlNonList.Visible = True
                        pnlList.Visible = False
                        pnlNumber.Visible = True
                        pnlNumber.Enabled = True
                        pnlComboBox.Visible = False
                        pnlDate.Visible = False
                        pnlText.Visible = False
                        pnlMultiSelect.Visible = False

                    Case Constants.UDFFieldType.Text
                        If blnUpdateValue Then
                            If drv Is Nothing OrElse Nz(drv("DefaultValue"), String.Empty).ToString.Length = 0 Then
                                txtFieldValue.Text = String.Empty
                            Else
                                txtFieldValue.Text = CStr(drv("DefaultValue"))
                            End If
                        End If
                        ' A multiline text field gets a taller panel (72 rather than 24) and lets
                        ' Enter add a new line instead of going to the form's default button.
                        If CBool(drv("Multiline")) Then
                            pnlText.Height = 72
                            txtFieldValue.AcceptsReturn = True
                        Else
                            pnlText.Height = 24
                            txtFieldValue.AcceptsReturn = False
                        End If
                        pnlNonList.Visible = True
                        pnlList.Visible = False
                        pnlText.Visible = True
                        pnlText.Enabled = True
                        pnlComboBox.Visible = False
                        pnlNumber.Visible = False
                        pnlDate.Visible = False
                        pnlMultiSelect.Visible = False

                End Select

            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the dependent-field controls for the current item selection. Existing controls are
    ''' read into gDependentUDFs and disposed first. If nothing is selected it stops there, leaving
    ''' no dependents. Otherwise it queries the dependents for the chosen IDs and adds one control
    ''' per returned row.
    ''' </summary>
    Private Sub SetDependencies()

        Try

            Dim lDependentUDFs As New List(Of DependentUDFControl)

            gDependentUDFs.Clear()

            ' Controls are collected into a separate list first, because removing them while
            ' looping over pnlList.Controls would change the collection during the loop.
            For Each c As Control In pnlList.Controls
                If TypeOf c Is DependentUDFControl Then
                    lDependentUDFs.Add(CType(c, DependentUDFControl))
                End If
            Next

            For Each d As DependentUDFControl In lDependentUDFs
                ' The value is read before Dispose, so what the user typed survives the rebuild.
                gDependentUDFs.Add(d.GetDependentUDF)
                pnlList.Controls.Remove(d)
                d.Dispose()
            Next

            DependentUDFs.Clear()

            Dim lstChosenIDs As New List(Of Integer)

            If CBool(DirectCast(cboField.SelectedItem, DataRowView)("AllowMultiSelect")) Then

                For Each Row As DataGridViewRow In dgvPicker.Rows
                    If CBool(Row.Cells("Checked").EditedFormattedValue) Then
                        lstChosenIDs.Add(CInt(Row.Cells("ID").Value))
                    End If
                Next

                ' With no rows checked the picker fills the panel again, and the old dependents
                ' stay removed.
                If lstChosenIDs.Count = 0 Then
                    pnlMultiSelect.Dock = DockStyle.Fill
                    Exit Sub
                End If
            Else
                If cboFieldValue.CheckValueSelected = Constants.EMSIDNothing Then
                    Exit Sub
                Else
                    lstChosenIDs.Add(CInt(cboFieldValue.CheckValueSelected))
                End If
            End If


            Dim dac As New TELLERA.Common.DataAccessComponent

            With DirectCast(TELLERAObject, UserDefinedField)

                Dim pc As SqlClient.SqlParameterCollection = dac.ParameterCollection

                ' Dependents are fetched for the owning parent record and its type, with the
                ' chosen item IDs passed as XML.
                pc.Add("@ParentID", SqlDbType.Int).Value = .ParentID
                pc.Add("@ParentTypeID", SqlDbType.Int).Value = .ParentTypeID
                pc.Add("@UDFItemsList", SqlDbType.Xml).Value = TELLERA.Common.Functions.GetIDsXML(lstChosenIDs, "UDFItems")

                Dim dv As DataView = dac.Retrieve("tellera_CFG_Edit_DependentUDFs", "Sequence, Description", pc)

                ' When dependents exist, the picker is docked to the top at a fixed 180 height to
                ' leave space below for the dependent controls.
                If dv.Count > 0 Then
                    pnlMultiSelect.Dock = DockStyle.Top
                    pnlMultiSelect.Height = 180
                Else
                    pnlMultiSelect.Dock = DockStyle.Fill
                End If

                For Each drv As DataRowView In dv

                    Dim dependentUDF As New TELLERA.Common.BaseObjects.DependentUDF
                    dependentUDF.UDFID = CInt(drv("UdfID"))
                    dependentUDF.UDFTypeID = CInt(drv("ID"))
                    dependentUDF.Description = CStr(drv("Description"))
                    ' Looks for a cached value of the same dependent type from before the rebuild,
                    ' so a user's entry wins over the database value.
                    Dim query = From d In gDependentUDFs Where d.UDFTypeID = dependentUDF.UDFTypeID
                    Dim previousDependentUDF = (From d In query).FirstOrDefault
                    ' Which value is used, by the cached previous value: none or "-9999" takes the
                    ' database value; "5" keeps "5". An empty string matches Nothing in VB string
                    ' comparison, so it gives String.Empty rather than the database value.
                    If previousDependentUDF Is Nothing OrElse previousDependentUDF.FieldValue.ToString = (-9999).ToString Then
                        dependentUDF.FieldValue = Nz(drv("FieldValue"), String.Empty)
                    Else
                        If previousDependentUDF.FieldValue <> Nothing AndAlso previousDependentUDF.FieldValue.ToString <> (-9999).ToString Then
                            dependentUDF.FieldValue = previousDependentUDF.FieldValue
                        Else
                            dependentUDF.FieldValue = String.Empty
                        End If
                    End If
                    dependentUDF.FieldType = CType(drv("FieldType"), Constants.UDFFieldType)
                    dependentUDF.Multiline = CBool(drv("Multiline"))
                    dependentUDF.AllowMultiSelect = CBool(drv("AllowMultiSelect"))
                    dependentUDF.RequiredType = CType(drv("RequiredType"), Constants.UDFRequiredType)

                    AddDependentUDF(dependentUDF)

                Next
            End With

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Hosts one dependent field in pnlList and tracks it in DependentUDFs so GetFieldValues can
    ''' read it.
    ''' </summary>
    Private Sub AddDependentUDF(ByVal dependentUDF As TELLERA.Common.BaseObjects.DependentUDF)

        Try

            Dim udf As New DependentUDFControl
            udf.SetDependentUDF(dependentUDF)
            udf.Dock = DockStyle.Top
            pnlList.Controls.Add(udf)
            ' Docking follows z-order, so bringing each new top-docked control to the front places
            ' it below the ones added earlier. The rows keep the query's Sequence, Description
            ' order.
            udf.BringToFront()

            ' Edits inside a dependent control mark the form as changed, just as edits to the main
            ' field do.
            AddHandler udf.Updated, AddressOf DependedUDFUpdated

            DependentUDFs.Add(udf)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub DependedUDFUpdated()
        DataChanged = True
    End Sub

    ''' <summary>
    ''' Copies the inputs back onto the UserDefinedField, formatted by field type. For list fields
    ''' it also records deselected items in ClearParentItemIDs and stores the current dependent
    ''' values.
    ''' </summary>
    Protected Overrides Sub GetFieldValues()

        MyBase.GetFieldValues()

        With DirectCast(TELLERAObject, UserDefinedField)

            Dim drv As DataRowView = CType(cboField.SelectedItem, DataRowView)

            ' The type ID comes from CheckValueSelected, so a blank selection stores that method's
            ' "nothing" value rather than a list ID.
            DirectCast(TELLERAObject, UserDefinedField).UDFTypeID = CInt(cboField.CheckValueSelected)

            If Not drv Is Nothing Then

                .FieldType = CType(drv("FieldType"), Constants.UDFFieldType)

                Select Case CType(drv("FieldType"), Constants.UDFFieldType)
                    Case Constants.UDFFieldType.DateTime
                        DirectCast(TELLERAObject, UserDefinedField).FieldValue = CStr(calFieldValue.DateSelected)

                    Case Constants.UDFFieldType.Definition
                        .AllowMultiSelect = CBool(drv("AllowMultiSelect"))
                        If CInt(drv("AllowMultiSelect")) = 0 Then
                            DirectCast(TELLERAObject, UserDefinedField).FieldValue = CStr(cboFieldValue.CheckValueSelected)

                            ' Single choice: if the earlier value was 4 and the combo now holds 6,
                            ' item 4 is added to ClearParentItemIDs.
                            If gintSelected.Count = 1 AndAlso Not gintSelected.Contains(CInt(cboFieldValue.CheckValueSelected)) Then
                                DirectCast(TELLERAObject, UserDefinedField).ClearParentItemIDs.Add(gintSelected(0))
                            End If
                        Else
                            gintItems.Clear()

                            For Each Row As DataGridViewRow In dgvPicker.Rows
                                If CBool(Row.Cells("Checked").EditedFormattedValue) Then
                                    gintItems.Add(CInt(Row.Cells("ID").Value))
                                End If
                            Next

                            ' Multi-select: with snapshot {3,7} and checked rows {7,9}, item 3
                            ' goes to ClearParentItemIDs and FieldValue becomes "7,9".
                            For Each idt As Integer In gintSelected
                                If Not gintItems.Contains(idt) Then
                                    DirectCast(TELLERAObject, UserDefinedField).ClearParentItemIDs.Add(idt)
                                End If
                            Next

                            DirectCast(TELLERAObject, UserDefinedField).FieldValue = String.Join(",", gintItems.ToArray)
                        End If

                        ' Dependent values are read from the live controls, so only dependents of
                        ' the current selection are saved.
                        Dim arrudf As New List(Of TELLERA.Common.BaseObjects.DependentUDF)
                        For Each duc As DependentUDFControl In DependentUDFs
                            arrudf.Add(duc.GetDependentUDF)
                        Next
                        DirectCast(TELLERAObject, UserDefinedField).DependentUDFs = arrudf

                    Case Constants.UDFFieldType.Numeric
                        ' A blank numeric box is recorded as EmptyNumericField, separately from
                        ' the Value converted on the next line.
                        .EmptyNumericField = (txtFieldValueNumeric.Text = String.Empty)
                        DirectCast(TELLERAObject, UserDefinedField).FieldValue = CStr(txtFieldValueNumeric.Value)

                    Case Constants.UDFFieldType.Text
                        DirectCast(TELLERAObject, UserDefinedField).FieldValue = txtFieldValue.Text

                End Select

            End If

        End With

    End Sub

    Protected Overrides Sub SetFieldDataSources()
        MyBase.SetFieldDataSources()
        With DirectCast(TELLERAObject, UserDefinedField)
            ' The field choices depend on the parent type, category, current UDF type and parent
            ' record.
            cboField.DataSource = UDFDefinitions(.ParentTypeID, .CategoryID, .UDFTypeID, .ParentID)
        End With
    End Sub

    ''' <summary>
    ''' Opens the selected history row in a detail dialog. Null old and new values show as empty
    ''' text.
    ''' </summary>
    Private Sub ViewHistory()
        Try

            Dim dgvRow As DataGridViewRow
            With dgvHistory
                dgvRow = .RowSelected
                If dgvRow Is Nothing Then
                    ' The TELLERAException inner exception lets ErrorHandler show this message to
                    ' the user.
                    Throw New Exception("Select (highlight) an item from the list.", TELLERA.Common.Globals.Variables.TELLERAException)
                End If
            End With

            Me.Cursor = Cursors.WaitCursor

            Dim frmNew As New frmHistoryView
            With dgvRow
                ' The cell names must match the columns produced by History for this grid.
                frmNew.DateChanged = .Cells("Date").Value
                frmNew.ChangedBy = .Cells("Changed By").Value
                frmNew.Field = .Cells("Field").Value
                frmNew.OldValue = Nz(.Cells("Old Value").Value, String.Empty)
                frmNew.NewValue = Nz(.Cells("New Value").Value, String.Empty)
            End With
            frmNew.ShowDialog(Me)
            ' ShowDialog does not dispose the form on close, so it is disposed explicitly here.
            frmNew.Dispose()

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub frmUserDefinedFieldEdit_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' The flag is set before the ID check, so focus is tried only on the first activation. A
        ' new record exits without focusing and never tries again.
        Static blnSettingFocus As Boolean
        Try
            'set focus on first active control
            If Not blnSettingFocus Then
                blnSettingFocus = True

                With DirectCast(TELLERAObject, UserDefinedField)
                    If .ID = 0 Then Exit Sub
                    ' Focus goes to the input that FillForm made visible for the stored field
                    ' type.
                    Select Case .FieldType
                        Case Constants.UDFFieldType.DateTime
                            calFieldValue.Focus()
                        Case Constants.UDFFieldType.Definition
                            If .AllowMultiSelect Then
                                dgvPicker.Focus()
                            Else
                                cboFieldValue.Focus()
                            End If
                        Case Constants.UDFFieldType.Numeric
                            txtFieldValueNumeric.Focus()
                        Case Constants.UDFFieldType.Text
                            txtFieldValue.Focus()
                    End Select
                End With
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

End Class
