' Edits one user defined field definition in a dialog. FillForm copies the definition into the
' controls, and the event handlers keep related controls consistent as the user changes field
' type, parent type, category and dependency. GetFieldValues copies the controls back, and
' SaveAndClose calls it before saving. For drop-down definitions an extra Items tab shows a grid
' bound to dvwItems, the same view later handed to the definition's Items. The default-value combo
' is bound to a separate view over that view's table. State passes between handlers through the
' form's fields, and blnSkipItemsCheck mutes the field-type handler while SetItemsTab rebuilds the
' tab control.
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Constants

Public Class frmUDFDefinitionEdit
    Inherits EditForm

    ''' <summary>
    ''' Item view bound to dgvItems and later assigned to the definition's Items. The default-value
    ''' combo gets its own view over the same table. The RowFilter here switches between showing and
    ''' hiding the ID 0 row depending on the selected tab.
    ''' </summary>
    Private dvwItems As DataView
    ''' <summary>
    ''' True only while SetItemsTab runs, so a field-type event raised during the tab rebuild is
    ''' ignored instead of starting another rebuild.
    ''' </summary>
    Private blnSkipItemsCheck As Boolean
    ''' <summary>
    ''' Field type captured before SetItemsTab, which reads it to decide whether the Items tab is
    ''' shown. The field-type handler writes it back into the combo afterwards.
    ''' </summary>
    Private intFieldType As UDFFieldType
    ''' <summary>
    ''' ID of the item chosen as default. It is saved when the Items tab is entered (the combo is
    ''' unbound then) and reapplied on return to the description tab or on save. It is reset to 0
    ''' when that item is deleted.
    ''' </summary>
    Private intDefaultValue As Integer
    ''' <summary>
    ''' Starts at 1 in FillForm and grows with each added row. New rows get ID -9999 minus the
    ''' counter, so they are numbered -10000, -10001 and so on, all negative and distinct.
    ''' </summary>
    Private intItemCounter As Integer
    Private blnInitializeItemsTab As Boolean
    ''' <summary>
    ''' Description the current cell held when entered, used to put the old text back when a
    ''' duplicate is typed.
    ''' </summary>
    Private strCurrentItem As String

    ''' <summary>
    ''' The base form stores the definition as TELLERAObject, which every method here casts back to
    ''' UDFDefinition.
    ''' </summary>
    Public Sub New(ByVal objUDFDefinition As UDFDefinition)
        MyBase.New(CType(objUDFDefinition, TELLERAObject))
        InitializeComponent()
    End Sub

#Region " Form Overrides "

    ''' <summary>
    ''' Both committed selections and validated values land here. The tabs are rebuilt first, and
    ''' then exactly one default-value editor is shown for the new type. Multiline is offered only
    ''' for the types in the Else branch, and multi-select only for drop-down, matching the layout
    ''' FillForm sets up.
    ''' </summary>
    Private Sub cboFieldType_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFieldType.SelectionChangeCommitted, cboFieldType.SelectedValueValidated
        Try
            If Not blnSkipItemsCheck Then
                ' With nothing selected, the type falls back to IENumber, so the rest of the
                ' handler always works with a real type.
                If cboFieldType.CheckValueSelected = TELLERA.Common.Constants.EMSIDNothing Then
                    cboFieldType.SelectedValue = UDFFieldType.IENumber
                End If

                ' Captured before SetItemsTab because that method reads intFieldType. Rebuilding
                ' the tab control can also disturb the combo, so the value is written back after.
                intFieldType = cboFieldType.SelectedValue

                SetItemsTab()

                cboFieldType.SelectedValue = intFieldType
                cboFieldType.Focus()

                Select Case CType(cboFieldType.SelectedValue, UDFFieldType)
                    Case UDFFieldType.DropDown
                        cboDefaultValue.Visible = True
                        txtDefaultValue.Visible = False
                        calDefaultValue.Visible = False
                        txtDefaultValueNumeric.Visible = False
                        chkMultiline.Visible = False
                        chkMultiSelect.Visible = True
                    Case UDFFieldType.Calendar
                        cboDefaultValue.Visible = False
                        txtDefaultValue.Visible = False
                        calDefaultValue.Visible = True
                        txtDefaultValueNumeric.Visible = False
                        chkMultiline.Visible = False
                        chkMultiSelect.Visible = False
                    Case UDFFieldType.Numeric
                        cboDefaultValue.Visible = False
                        txtDefaultValue.Visible = False
                        calDefaultValue.Visible = False
                        txtDefaultValueNumeric.Visible = True
                        chkMultiline.Visible = False
                        chkMultiSelect.Visible = False
                    Case Else
                        cboDefaultValue.Visible = False
                        txtDefaultValue.Visible = True
                        calDefaultValue.Visible = False
                        txtDefaultValueNumeric.Visible = False
                        chkMultiline.Visible = True
                        chkMultiSelect.Visible = False
                End Select
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Remembers the description before editing so CellValueChanged can restore it on a duplicate.
    ''' Nz turns an empty cell into an empty string.
    ''' </summary>
    Private Sub dgvItems_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvItems.CellEnter
        Try
            strCurrentItem = Nz(dgvItems.Rows(e.RowIndex).Cells("Description").Value, String.Empty)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Handling this event replaces the grid's own error dialog. Only column 0 produces a message,
    ''' sent through ErrorHandler; errors in other columns are silently absorbed.
    ''' </summary>
    Private Sub dgvItems_DataError(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs) Handles dgvItems.DataError
        Try
            If e.ColumnIndex = 0 Then
                Throw New Exception("Value must be numeric.", TELLERAException)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub dgvItems_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvItems.CellValueChanged
        ' Static so it persists across calls. The handler writes cells itself (ID, flags, Edited,
        ' Description), and each write raises CellValueChanged again; the flag turns those nested
        ' calls into no-ops.
        Static blnUpdatingItem As Boolean
        Try
            ' A negative row index is the header row.
            If e.RowIndex >= 0 AndAlso Not blnUpdatingItem Then
                blnUpdatingItem = True
                DataChanged = True

                ' A null ID marks a row the user just added. It gets a temporary negative ID,
                ' cleared PreExisting, InUse and IsParent flags, and Sequence 0 if empty. For
                ' example, the first new row after FillForm gets -9999 - 1 = -10000.
                If IsNull(dgvItems.Rows(e.RowIndex).Cells("ID").Value) Then
                    dgvItems.Rows(e.RowIndex).Cells("ID").Value = -9999 - intItemCounter
                    dgvItems.Rows(e.RowIndex).Cells("PreExisting").Value = 0
                    dgvItems.Rows(e.RowIndex).Cells("InUse").Value = 0
                    dgvItems.Rows(e.RowIndex).Cells("IsParent").Value = 0

                    If IsNull(dgvItems.Rows(e.RowIndex).Cells("Sequence").Value) Then
                        dgvItems.Rows(e.RowIndex).Cells("Sequence").Value = 0
                    End If

                    intItemCounter += 1
                End If

                ' Marks the row as changed, including rows that already existed.
                dgvItems.Rows(e.RowIndex).Cells("Edited").Value = 1

                Dim _ErrorList As New ErrorList

                ' Walks the definition's column schema to find the Description column's size and
                ' nullability. Only that entry does any work, and every path through it leaves the
                ' loop.
                For Each drwItemColumnDefinition As DataRow In CType(TELLERAObject, UDFDefinition).ItemColumnDefinition.Rows
                    If drwItemColumnDefinition.Item("ColumnName") = "Description" Then
                        ' A non-empty description is checked against the column rules. If it
                        ' passes, the loop ends and the in-use checks are skipped. If it fails,
                        ' the text is cut to fit, the errors are shown and the loop ends. So the
                        ' in-use checks below run only for an emptied description.
                        If Nz(dgvItems.Rows(e.RowIndex).Cells("Description").Value, String.Empty) <> String.Empty Then
                            ValidateFieldString(dgvItems.Rows(e.RowIndex).Cells("Description").Value, _
                                                        "Item Description", _
                                                        Not drwItemColumnDefinition.Item("AllowDBNull"), _
                                                        drwItemColumnDefinition.Item("ColumnSize"), _
                                                        _ErrorList)

                            If Not _ErrorList.ErrorsExist Then
                                Exit For
                            Else
                                ' Truncates to ColumnSize. With ColumnSize 50, a 60-character
                                ' entry keeps its first 50 characters.
                                If dgvItems.Rows(e.RowIndex).Cells("Description").Value.ToString.Length > drwItemColumnDefinition.Item("ColumnSize") Then
                                    dgvItems.Rows(e.RowIndex).Cells("Description").Value = dgvItems.Rows(e.RowIndex).Cells("Description").Value.ToString.Substring(0, drwItemColumnDefinition.Item("ColumnSize"))
                                End If
                                _ErrorList.Show()
                                Exit For
                            End If
                        End If

                        If drwItemColumnDefinition.Item("ColumnName") = "Sequence" AndAlso IsNull(dgvItems.Rows(e.RowIndex).Cells("Sequence").Value) Then
                            dgvItems.Rows(e.RowIndex).Cells("Sequence").Value = 0
                        End If

                        ' An item referenced by existing records may not be blanked. The earlier
                        ' text is restored, and the guard flag is cleared before the throw because
                        ' the throw skips the reset at the end.
                        If dgvItems.Rows(e.RowIndex).Cells("InUse").Value Then
                            dgvItems.Rows(e.RowIndex).Cells("Description").Value = dgvItems.Rows(e.RowIndex).Cells("PreviousDescription").Value
                            blnUpdatingItem = False
                            Throw New Exception("Item must have a value. " + vbCrLf + vbCrLf + "This item is referenced by existing Service Orders.", TELLERAException)
                        End If

                        ' Same rule for an item that another field's dependency points at.
                        If dgvItems.Rows(e.RowIndex).Cells("IsParent").Value Then
                            dgvItems.Rows(e.RowIndex).Cells("Description").Value = dgvItems.Rows(e.RowIndex).Cells("PreviousDescription").Value
                            blnUpdatingItem = False
                            Throw New Exception("Item must have a value. " + vbCrLf + vbCrLf + "This item is referenced by a User Defined Field Dependency.", TELLERAException)
                        End If

                        Exit For
                    End If
                Next

                ' Compares the edited description with every other saved or added row, matched by
                ' ID so the row never matches itself. On a match the text entered before editing
                ' is restored and an error is raised.
                For Each drwRow As DataGridViewRow In dgvItems.Rows
                    If Not drwRow.IsNewRow AndAlso Nz(drwRow.Cells("ID").Value, 0) <> Nz(dgvItems.Rows(e.RowIndex).Cells("ID").Value, 0) Then
                        If Nz(drwRow.Cells("Description").Value, String.Empty) = Nz(dgvItems.Rows(e.RowIndex).Cells("Description").Value, String.Empty) Then
                            dgvItems.Rows(e.RowIndex).Cells("Description").Value = strCurrentItem
                            blnUpdatingItem = False
                            Throw New Exception("'" & drwRow.Cells("Description").Value & "' already exists in the item list.", TELLERAException)
                        End If
                    End If
                Next

                ' Normal exit; the guard flag is released so later user edits are handled again.
                blnUpdatingItem = False
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Attached in FillForm instead of with Handles. It acts only for drop-down fields. Entering
    ''' the Items tab stores the default ID, unbinds the combo and hides the ID 0 row from the grid.
    ''' Leaving for the description tab commits the table and rebinds the combo to a sorted view
    ''' that includes the ID 0 row.
    ''' </summary>
    Private Sub tabItem_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Hides rows with an empty description. This is how saved items blanked by btnDelete
            ' disappear from both the grid and the combo.
            Dim DataFilter As String = "LEN(Description) <> 0"
            blnInitializeItemsTab = True

            If cboFieldType.SelectedValue = UDFFieldType.DropDown Then
                ' Moving focus away from the grid and back lets an open cell edit end before the
                ' filter and binding change.
                btnOK.Focus()
                tabItem.Focus()

                If tabItem.SelectedTab Is tabItems Then
                    intDefaultValue = cboDefaultValue.SelectedValue
                    cboDefaultValue.DataSource = Nothing
                    ' The ID 0 row is what the combo selects for no default (FillForm sets
                    ' SelectedValue 0 when DefaultValue is Nothing), so it is kept out of the
                    ' editable list.
                    dvwItems.RowFilter = DataFilter + " AND ID <> " + CStr(0)
                ElseIf tabItem.SelectedTab Is tabDescription Then
                    ' Commits pending row changes in the table before the combo is rebuilt over
                    ' it.
                    dvwItems.Table.AcceptChanges()
                    dvwItems.RowFilter = DataFilter
                    dvwItems.Sort = "Description"
                    Dim dvw As New DataView(dvwItems.Table)
                    dvw.RowFilter = DataFilter
                    dvw.Sort = "Description"
                    cboDefaultValue.DataSource = dvw
                    cboDefaultValue.DisplayMember = "Description"
                    cboDefaultValue.ValueMember = "ID"
                    ' Reapplies the default remembered when the Items tab was entered, since
                    ' rebinding lost the selection.
                    cboDefaultValue.SelectedValue = intDefaultValue
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Checks every selected row before changing anything, so one in-use or dependency-parent row
    ''' in the selection aborts the whole delete. Rows never saved (negative ID) are removed from
    ''' the grid. Saved rows are only blanked and flagged Edited, which the description filter then
    ''' hides.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            If dgvItems.SelectedRows.Count = 0 Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            Else
                Cursor = Cursors.WaitCursor
                DataChanged = True

                'Make sure the user isn't deleting an item in use
                Dim lstRowsToRemove As New List(Of DataGridViewRow)
                ' Rows are collected into a separate list first, because removing them while
                ' walking SelectedRows would change that collection mid-loop.
                For Each drwRow As DataGridViewRow In dgvItems.SelectedRows
                    If Not drwRow.IsNewRow Then
                        If drwRow.Cells("InUse").Value Then
                            Throw New Exception("'" & drwRow.Cells("Description").Value.ToString & "' cannot be selected for deletion. " & vbCrLf & vbCrLf & "This item is referenced by existing Reservations and/or " & TELLERASettings.GroupTitlePlural & ".", TELLERAException)
                        End If
                        If drwRow.Cells("IsParent").Value Then
                            Throw New Exception("'" & drwRow.Cells("Description").Value.ToString & "' cannot be selected for deletion. " & vbCrLf & vbCrLf & "This item is referenced by a User Defined Field Dependency.", TELLERAException)
                        End If
                        lstRowsToRemove.Add(drwRow)
                    End If
                Next
                For Each drwRow As DataGridViewRow In lstRowsToRemove
                    ' Deleting the current default item clears the remembered default to 0, the
                    ' no-default row.
                    If drwRow.Cells("ID").Value = intDefaultValue Then
                        intDefaultValue = 0
                    End If

                    ' Negative IDs come only from CellValueChanged, so these rows were never saved
                    ' and can simply be dropped.
                    If drwRow.Cells("ID").Value < 0 Then
                        dgvItems.Rows.Remove(drwRow)
                    Else
                        drwRow.Cells("Edited").Value = 1
                        drwRow.Cells("Description").Value = String.Empty
                    End If
                Next
                ' Commits the removals and blanked rows in the underlying table.
                dvwItems.Table.AcceptChanges()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            ' Runs even when a check above throws, so the wait cursor never sticks.
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Order matters here. SetParentType clears the category, SetDependentUpon then loads
    ''' candidates using that cleared category, and RefreshAnswer reloads the answers for whatever
    ''' dependency is now selected.
    ''' </summary>
    Private Sub cboParentType_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboParentType.SelectionChangeCommitted, cboParentType.SelectedValueValidated
        SetParentType()
        SetDependentUpon()
        RefreshAnswer()
    End Sub

    ''' <summary>
    ''' Reloads the answer list for the chosen dependency, then enables the answer combo only for a
    ''' non-zero dependency. With no dependency, the required label changes only for the two parent
    ''' types listed; other types keep their current text.
    ''' </summary>
    Private Sub cboDependentUpon_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDependentUpon.SelectionChangeCommitted, cboDependentUpon.SelectedValueValidated
        SetAnswer()

        If cboDependentUpon.SelectedValue <> 0 Then
            cboAnswer.Enabled = True

            Select Case CType(cboParentType.SelectedValue, ParentType)
                Case ParentType.PublicReservationType
                    chkRequired.Text = "Required in Everyday User Applications:"
                Case Else
                    chkRequired.Text = "Required:"
            End Select
        Else
            cboAnswer.Enabled = False

            cboAnswer.SelectNothing()

            Select Case CType(cboParentType.SelectedValue, ParentType)
                Case ParentType.PublicReservationType
                    chkRequired.Text = "Required in Everyday User Applications:"
                Case ParentType.PrivateReservation
                    chkRequired.Text = "Required in Desktop Client:"
            End Select
        End If
    End Sub

    Private Sub txtDescription_TextChanged(sender As Object, e As EventArgs) Handles txtDescription.TextChanged
        Try
            ' The window title follows the description as it is typed.
            Text = txtDescription.Text
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' A new category changes which fields can be depended upon, so the dependency list and the
    ''' answers are rebuilt.
    ''' </summary>
    Private Sub cboCategory_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCategory.SelectionChangeCommitted, cboCategory.SelectedValueValidated
        SetDependentUpon()
        RefreshAnswer()
    End Sub

    ''' <summary>
    ''' Loads the definition into the form in a fixed order. It first sets grid and editor layout
    ''' and scalar values, then binds the item view and default value, then builds the tabs. Only
    ''' then does it hook the tab handler and apply parent type, category, dependency and answer,
    ''' each step needing the list filled by the one before it.
    ''' </summary>
    Protected Overrides Sub FillForm()
        Try
            Cursor = Cursors.WaitCursor

            MyBase.FillForm()

            dgvItems.ReadOnly = False
            dgvItems.RowHeadersVisible = True
            dgvItems.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing
            dgvItems.CellBorderStyle = DataGridViewCellBorderStyle.Single
            dgvItems.AllowUserToAddRows = True
            dgvItems.StandardTab = False
            chkMultiline.Visible = False
            chkMultiSelect.Visible = False

            ' Same visibility rules as the field-type handler. Multiline and multi-select are
            ' hidden just above and re-shown only for their own types.
            Select Case CType(TELLERAObject, UDFDefinition).FieldType
                Case UDFFieldType.DropDown
                    cboDefaultValue.Visible = True
                    txtDefaultValue.Visible = False
                    calDefaultValue.Visible = False
                    txtDefaultValueNumeric.Visible = False
                    chkMultiSelect.Visible = True
                Case UDFFieldType.Calendar
                    cboDefaultValue.Visible = False
                    txtDefaultValue.Visible = False
                    calDefaultValue.Visible = True
                    txtDefaultValueNumeric.Visible = False
                Case UDFFieldType.Numeric
                    cboDefaultValue.Visible = False
                    txtDefaultValue.Visible = False
                    calDefaultValue.Visible = False
                    txtDefaultValueNumeric.Visible = True
                Case Else
                    cboDefaultValue.Visible = False
                    txtDefaultValue.Visible = True
                    calDefaultValue.Visible = False
                    txtDefaultValueNumeric.Visible = False
                    chkMultiline.Visible = True
            End Select

            txtDescription.Text = CType(TELLERAObject, UDFDefinition).Description
            chkInternal.Checked = CType(TELLERAObject, UDFDefinition).Internal
            cboFieldType.SelectedValue = CType(TELLERAObject, UDFDefinition).FieldType
            cboParentType.SelectedValue = CType(TELLERAObject, UDFDefinition).ParentTypeID
            txtSequence.Value = CType(TELLERAObject, UDFDefinition).Sequence

            ' Square definitions have no web display or required setting, so those groups are
            ' turned off and the web values are not loaded.
            If CType(TELLERAObject, UDFDefinition).ParentTypeID = ParentType.Square Then
                gbVirtual.Enabled = False
                chkRequired.Text = "Required:"
                chkRequired.Checked = False
                gbRequiredType.Enabled = False
            Else
                chkDisplayOnWeb.Checked = CType(TELLERAObject, UDFDefinition).DisplayOnWeb
                txtPromptText.Text = CType(TELLERAObject, UDFDefinition).PromptText

                If CType(TELLERAObject, UDFDefinition).ParentTypeID = ParentType.Location Then
                    chkRequired.Text = "Required:"
                    chkRequired.Checked = False
                    gbRequiredType.Enabled = False
                Else

                    ' Uses the combo value set a few lines above from ParentTypeID.
                    Select Case CType(cboParentType.SelectedValue, TELLERA.Common.Constants.ParentType)
                        Case ParentType.PrivateReservation
                            chkRequired.Text = "Required in Desktop Client:"
                            gbRequiredType.Enabled = True
                        Case ParentType.PublicReservationType
                            chkRequired.Text = "Required in Everyday User Applications:"
                            gbRequiredType.Enabled = True
                        Case ParentType.OrganizationType, ParentType.ConfComCheckout
                            chkRequired.Text = "Required:"
                            gbRequiredType.Enabled = True
                        Case Else
                            chkRequired.Text = "Required:"
                            chkRequired.Checked = False
                            gbRequiredType.Enabled = False
                    End Select

                    ' Any RequiredType other than None checks the box. GetFieldValues maps the box
                    ' back to a type based on the parent type.
                    If CType(TELLERAObject, UDFDefinition).RequiredType = UDFRequiredType.None Then
                        chkRequired.Checked = False
                    Else
                        chkRequired.Checked = True
                    End If
                End If
            End If

            ' A definition without items gets a freshly loaded list built with its own item column
            ' schema.
            If CType(TELLERAObject, UDFDefinition).Items Is Nothing Then
                dvwItems = List.UDFDefinitionItems(0, True, True, CType(TELLERAObject, UDFDefinition).ItemColumnDefinition)
            Else
                dvwItems = CType(TELLERAObject, UDFDefinition).Items
            End If

            dvwItems.AllowDelete = True

            ' The combo gets its own view over the shared table, so its sort and filter stay apart
            ' from the grid's.
            cboDefaultValue.DataSource = New DataView(dvwItems.Table)
            dgvItems.DataSource = dvwItems

            Select Case CType(TELLERAObject, UDFDefinition).FieldType
                Case UDFFieldType.DropDown
                    If CType(TELLERAObject, UDFDefinition).DefaultValue = Nothing Then
                        cboDefaultValue.SelectedValue = 0
                        chkMultiSelect.Checked = CType(TELLERAObject, UDFDefinition).AllowMultiSelect
                    Else
                        cboDefaultValue.SelectedValue = CType(TELLERAObject, UDFDefinition).DefaultValue
                        chkMultiSelect.Checked = CType(TELLERAObject, UDFDefinition).AllowMultiSelect
                    End If
                Case UDFFieldType.Calendar
                    If CType(TELLERAObject, UDFDefinition).DefaultValue <> Nothing Then calDefaultValue.DateSelected = CType(TELLERAObject, UDFDefinition).DefaultValue
                Case UDFFieldType.Numeric
                    If CType(TELLERAObject, UDFDefinition).DefaultValue = String.Empty Then
                        ' An empty numeric default is shown as -9999. GetFieldValues turns -9999
                        ' back into an empty string when the control is nullable.
                        txtDefaultValueNumeric.Value = -9999
                    Else
                        txtDefaultValueNumeric.Value = CType(TELLERAObject, UDFDefinition).DefaultValue
                    End If
                Case Else
                    txtDefaultValue.Text = CType(TELLERAObject, UDFDefinition).DefaultValue
                    chkMultiline.Checked = CType(TELLERAObject, UDFDefinition).Multiline
            End Select

            ' Captured before SetItemsTab so the Items tab matches the loaded type. The new-row
            ' counter restarts at 1.
            intFieldType = cboFieldType.SelectedValue
            intItemCounter = 1

            SetItemsTab()

            ' Hooked only after the tabs are built, so the SelectedIndex change inside SetItemsTab
            ' during loading does not run the tab logic.
            AddHandler tabItem.SelectedIndexChanged, AddressOf tabItem_SelectedIndexChanged

            AddSpellCheckControls(txtDescription, txtPromptText)

            ' SetParentType clears the category, so the saved category is applied after it, and
            ' only for the parent type that uses categories.
            SetParentType()
            If CType(TELLERAObject, UDFDefinition).ParentTypeID = ParentType.PublicReservationType Then
                cboCategory.SelectNothingFlag = False
                cboCategory.SelectedValue = CType(TELLERAObject, UDFDefinition).CategoryID
                cboCategory.Enabled = True
            End If

            SetDependentUpon()
            ' SetDependentUpon must run first because it fills the list the saved parent field is
            ' picked from. SetAnswer likewise comes before the saved answer item is selected.
            cboDependentUpon.SelectedValue = CType(TELLERAObject, UDFDefinition).ParentUDFTypeID

            If cboDependentUpon.SelectedValue <> 0 Then
                cboAnswer.Enabled = True

                Select Case CType(cboParentType.SelectedValue, ParentType)
                    Case ParentType.PublicReservationType
                        chkRequired.Text = "Required in Everyday User Applications:"
                    Case Else
                        chkRequired.Text = "Required:"
                End Select
            Else
                cboAnswer.Enabled = False
            End If

            SetAnswer()
            cboAnswer.SelectedValue = CType(TELLERAObject, UDFDefinition).ParentUDFItemID

            ' Other fields depend on this definition, so its dependency, type and parent type are
            ' locked.
            If CType(TELLERAObject, UDFDefinition).IsParent Then
                gbDependency.Enabled = False
                cboFieldType.Enabled = False
                cboParentType.Enabled = False
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the tab strip for the current intFieldType and reapplies the locks that depend on
    ''' saved data. The control is hidden during the rebuild, and the previously selected tab index
    ''' is restored afterward.
    ''' </summary>
    Private Sub SetItemsTab()
        Try
            blnSkipItemsCheck = True

            tabItem.Hide()
            Dim intTabIndex As Integer = tabItem.SelectedIndex

            ' The Items tab is always removed first, so repeated calls never add it twice.
            If tabItem.Contains(tabItems) Then
                tabItem.Controls.Remove(tabItems)
            End If

            ' Once values exist for this definition, its type, parent type and multi-select can no
            ' longer change.
            If CType(TELLERAObject, UDFDefinition).UDFsExist Then
                cboFieldType.Enabled = False
                cboParentType.Enabled = False
                chkMultiSelect.Enabled = False
            End If

            If CType(TELLERAObject, UDFDefinition).OnWPT Then
                cboDependentUpon.Enabled = False
            End If

            ' For drop-down, Audit is removed and re-added after Items, so Items always sits
            ' directly before Audit at the end.
            If intFieldType = UDFFieldType.DropDown Then
                tabItem.Controls.Remove(tabAudit)
                tabItem.Controls.AddRange(New Control() {tabItems, _
                                                         tabAudit})
            End If

            tabItem.SelectedIndex = intTabIndex
            tabItem.Show()

            blnSkipItemsCheck = False
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets which groups are editable for the selected parent type, clearing values that the type
    ''' cannot use. Category is enabled only for PublicReservationType and is always cleared.
    ''' Square, Person and ImportFilter never have a required setting.
    ''' </summary>
    Private Sub SetParentType()
        Try
            If CInt(cboParentType.SelectedValue) = ParentType.PublicReservationType Then
                cboCategory.Enabled = True
            Else
                cboCategory.Enabled = False
            End If
            cboCategory.SelectNothing()
            pnlDefaultValue.Enabled = True

            If CInt(cboParentType.SelectedValue) = ParentType.Square OrElse CInt(cboParentType.SelectedValue) = ParentType.Person OrElse CInt(cboParentType.SelectedValue) = ParentType.ImportFilter Then
                ' Person and ImportFilter keep the web group but lose their default value below.
                ' Square keeps its default value but loses the web fields.
                If CInt(cboParentType.SelectedValue) = ParentType.Person OrElse CInt(cboParentType.SelectedValue) = ParentType.ImportFilter Then
                    gbVirtual.Enabled = True
                Else
                    gbVirtual.Enabled = False
                    chkDisplayOnWeb.Checked = False
                    txtPromptText.Text = String.Empty
                End If
                chkRequired.Text = "Required:"
                chkRequired.Checked = False
                gbRequiredType.Enabled = False

                If CInt(cboParentType.SelectedValue) = ParentType.Person OrElse CInt(cboParentType.SelectedValue) = ParentType.ImportFilter Then
                    Select Case CType(cboFieldType.SelectedValue, UDFFieldType)
                        Case UDFFieldType.DropDown
                            cboDefaultValue.SelectedValue = 0
                        Case UDFFieldType.Calendar
                            ' CDate(Nothing) is DateTime.MinValue, which GetFieldValues reads as
                            ' no date and saves as an empty string.
                            calDefaultValue.DateSelected = CDate(Nothing)
                        Case UDFFieldType.Numeric
                            'This cannot be Nothing. If the default value is not populated, then this sets to zero since txtDefaultValue is set to nullable False.
                            'This causes a validation error on the tblUDFDefinitionValues table. This only occurs if the leave the default value box blank
                            'instead of setting a value such as 1 or 0. It simply is to stop the validation error.
                            txtDefaultValueNumeric.Value = Nothing
                        Case Else
                            txtDefaultValue.Text = String.Empty
                    End Select

                    ' Disabled after the default value is reset, so these parent types cannot
                    ' carry a default.
                    pnlDefaultValue.Enabled = False
                End If
            Else
                gbVirtual.Enabled = True

                Select Case CType(cboParentType.SelectedValue, TELLERA.Common.Constants.ParentType)
                    Case ParentType.PrivateReservation
                        chkRequired.Text = "Required in Desktop Client:"
                        gbRequiredType.Enabled = True
                    Case ParentType.PublicReservationType, ParentType.EventManagerWebform
                        chkRequired.Text = "Required in Everyday User Applications:"
                        gbRequiredType.Enabled = True
                    Case ParentType.OrganizationType, ParentType.ConfComCheckout
                        chkRequired.Text = "Required:"
                        gbRequiredType.Enabled = True
                    Case Else
                        chkRequired.Text = "Required:"
                        chkRequired.Checked = False
                        gbRequiredType.Enabled = False
                End Select

                ' Location overrides the label just set above, turning off both the required and
                ' the web settings.
                If CInt(cboParentType.SelectedValue) = ParentType.Location Then
                    chkRequired.Text = "Required:"
                    chkRequired.Checked = False
                    chkDisplayOnWeb.Checked = False
                    txtPromptText.Text = String.Empty
                    gbRequiredType.Enabled = False
                    gbVirtual.Enabled = False
                Else
                    gbVirtual.Enabled = True
                End If

                ' For these two parent types the web display box is forced on and locked; every
                ' other type gets it enabled again.
                If CInt(cboParentType.SelectedValue) = ParentType.EventManagerWebform OrElse CInt(cboParentType.SelectedValue) = ParentType.OrganizationType Then
                    'Live Everyday User defined fields ALWAYS Display to Everyday Users 
                    chkDisplayOnWeb.Checked = True
                    chkDisplayOnWeb.Enabled = False
                Else
                    chkDisplayOnWeb.Enabled = True
                End If

                ' Equipment runs after the Location check, so the web group it disables stays
                ' disabled.
                If CInt(cboParentType.SelectedValue) = ParentType.Equipment Then
                    'We don't want to "show" Equipment in Everyday User Applications 
                    chkDisplayOnWeb.Checked = False
                    txtPromptText.Text = String.Empty
                    gbVirtual.Enabled = False
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the controls back into the definition before saving. The required box becomes None
    ''' when unchecked. When checked it becomes OnlineReservation for PublicReservationType and
    ''' PrivateReservation for every other parent type. Items is set to the same view the grid
    ''' edits, so grid changes are what gets saved.
    ''' </summary>
    Protected Overrides Sub GetFieldValues()
        MyBase.GetFieldValues()

        CType(TELLERAObject, UDFDefinition).Description = txtDescription.Text
        CType(TELLERAObject, UDFDefinition).Internal = chkInternal.Checked
        CType(TELLERAObject, UDFDefinition).FieldType = cboFieldType.CheckValueSelected
        CType(TELLERAObject, UDFDefinition).DisplayOnWeb = chkDisplayOnWeb.Checked
        CType(TELLERAObject, UDFDefinition).PromptText = txtPromptText.Text
        CType(TELLERAObject, UDFDefinition).Sequence = txtSequence.Value

        If chkRequired.Checked = False Then
            CType(TELLERAObject, UDFDefinition).RequiredType = UDFRequiredType.None
        Else
            Select Case CType(cboParentType.SelectedValue, TELLERA.Common.Constants.ParentType)
                Case ParentType.PublicReservationType
                    CType(TELLERAObject, UDFDefinition).RequiredType = UDFRequiredType.OnlineReservation
                Case Else
                    CType(TELLERAObject, UDFDefinition).RequiredType = UDFRequiredType.PrivateReservation
            End Select
        End If
        CType(TELLERAObject, UDFDefinition).Items = dvwItems

        ' Each field type turns its editor into a string default, and a combo value of -9999
        ' leaves DefaultValue untouched. For drop-down, an empty combo text stores "-9999", the ID
        ' 0 row stores Nothing, and any other item stores its ID as text.
        Select Case CType(cboFieldType.SelectedValue, UDFFieldType)
            Case -9999
                'Do nothing
            Case UDFFieldType.DropDown
                If cboDefaultValue.Text Is Nothing OrElse cboDefaultValue.Text.Length = 0 Then
                    CType(TELLERAObject, UDFDefinition).DefaultValue = CStr(-9999)
                ElseIf cboDefaultValue.SelectedValue = 0 Then
                    CType(TELLERAObject, UDFDefinition).DefaultValue = Nothing
                    CType(TELLERAObject, UDFDefinition).AllowMultiSelect = chkMultiSelect.Checked
                Else
                    CType(TELLERAObject, UDFDefinition).DefaultValue = CType(cboDefaultValue.SelectedValue, String)
                    CType(TELLERAObject, UDFDefinition).AllowMultiSelect = chkMultiSelect.Checked
                End If
            Case UDFFieldType.Calendar
                If calDefaultValue.DateSelected = CDate(Nothing) Then
                    CType(TELLERAObject, UDFDefinition).DefaultValue = String.Empty
                Else
                    ' Stored as four-digit year, two-digit month and two-digit day joined by
                    ' hyphens, independent of the user's culture settings.
                    CType(TELLERAObject, UDFDefinition).DefaultValue = calDefaultValue.DateSelected.ToString("yyyy-MM-dd")
                End If
            Case UDFFieldType.Numeric
                ' -9999 maps back to an empty default only when the control allows null; otherwise
                ' the number itself is stored.
                If txtDefaultValueNumeric.Nullable AndAlso txtDefaultValueNumeric.Value = -9999 Then
                    CType(TELLERAObject, UDFDefinition).DefaultValue = String.Empty
                Else
                    CType(TELLERAObject, UDFDefinition).DefaultValue = txtDefaultValueNumeric.Value
                End If
            Case Else
                CType(TELLERAObject, UDFDefinition).DefaultValue = txtDefaultValue.Text
                CType(TELLERAObject, UDFDefinition).Multiline = chkMultiline.Checked
        End Select

        CType(TELLERAObject, UDFDefinition).ParentTypeID = cboParentType.CheckValueSelected
        CType(TELLERAObject, UDFDefinition).CategoryID = cboCategory.CheckValueSelected

        CType(TELLERAObject, UDFDefinition).ParentUDFTypeID = cboDependentUpon.CheckValueSelected
        CType(TELLERAObject, UDFDefinition).ParentUDFItemID = cboAnswer.CheckValueSelected
    End Sub

    ''' <summary>
    ''' Fills the lookup lists before the form is loaded. Three parent-type options depend on the
    ''' installed license keys: two on ConferenceCenter and one on EventManager.
    ''' </summary>
    Protected Overrides Sub SetFieldDataSources()
        MyBase.SetFieldDataSources()

        cboFieldType.DataSource = LocalList.UDFFieldTypes
        cboParentType.DataSource = LocalList.ParentTypes(True, True, True, True, False, True, False, False, TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.ConferenceCenter), TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.ConferenceCenter), True, True, TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.EventManager))
        cboCategory.DataSource = List.Categories(True, True, True, False, False, False, False, False, False)
    End Sub

    Protected Sub SetDependentUpon()
        ' When the parent type value is -46 and a category is chosen, candidates are filtered by
        ' category. The saved parent field is passed in only while the category equals the saved
        ' one; otherwise -1 is passed in its place.
        If cboParentType.SelectedValue = "-46" And Not String.IsNullOrEmpty(cboCategory.SelectedValue) Then
            If cboCategory.SelectedValue = CType(TELLERAObject, UDFDefinition).CategoryID Then
                cboDependentUpon.DataSource = List.UDFDefinitions(cboParentType.SelectedValue, True, False, cboCategory.SelectedValue, True, CType(TELLERAObject, UDFDefinition).ID, CType(TELLERAObject, UDFDefinition).ParentUDFTypeID, True, True, 0, False)
            Else
                cboDependentUpon.DataSource = List.UDFDefinitions(cboParentType.SelectedValue, True, False, cboCategory.SelectedValue, True, CType(TELLERAObject, UDFDefinition).ID, -1, True, True, 0, False)
            End If
        Else
            ' Other parent types list candidates by parent type alone, passing this definition's
            ' ID and its saved parent field.
            cboDependentUpon.DataSource = List.UDFDefinitions(cboParentType.SelectedValue, True, CType(TELLERAObject, UDFDefinition).ID, CType(TELLERAObject, UDFDefinition).ParentUDFTypeID, True)
        End If
    End Sub

    Protected Sub SetAnswer()
        ' Loads the items of the field selected as the dependency; these are the possible answers
        ' that trigger it.
        cboAnswer.DataSource = List.UDFDefinitionItems(cboDependentUpon.SelectedValue, False)
    End Sub

    ''' <summary>
    ''' Reloads the answers and clears the selection when no dependency is chosen, so a stale answer
    ''' is not saved.
    ''' </summary>
    Protected Sub RefreshAnswer()
        Call SetAnswer()
        If cboDependentUpon.SelectedValue <> 0 Then
            cboAnswer.Enabled = True
        Else
            cboAnswer.Enabled = False
            cboAnswer.SelectNothing()
        End If
    End Sub

    ''' <summary>
    ''' Saves only when OK was clicked and something changed; otherwise it closes directly. A failed
    ''' save whose definition is not flagged Invalid keeps the form open and moves focus to the
    ''' field named by SelectedFieldName. Otherwise the dialog result is OK and the form closes.
    ''' </summary>
    Protected Overrides Sub SaveAndClose()
        Try
            Cursor = Cursors.WaitCursor

            If OKClicked AndAlso DataChanged Then
                btnOK.Focus()

                ' Leaving the Items tab runs the tab handler, which rebinds the combo. The filter
                ' and remembered default are then reapplied so GetFieldValues reads the right
                ' default item.
                If tabItem.SelectedTab Is tabItems Then
                    tabItem.SelectedTab = tabDescription
                    dvwItems.RowFilter = "LEN(Description) <> 0"
                    cboDefaultValue.SelectedValue = intDefaultValue
                End If

                GetFieldValues()

                If Not CType(TELLERAObject, UDFDefinition).Save AndAlso Not CType(TELLERAObject, UDFDefinition).Invalid Then
                    ' When the items grid caused the failure, the ID 0 row is shown long enough to
                    ' restore the default selection, and then hidden again for further editing.
                    If CType(TELLERAObject, UDFDefinition).SelectedFieldName = "Items" AndAlso cboFieldType.SelectedValue = UDFFieldType.DropDown Then
                        dvwItems.RowFilter = "LEN(Description) <> 0"
                        If CType(TELLERAObject, UDFDefinition).DefaultValue = Nothing Then
                            cboDefaultValue.SelectedValue = 0
                        Else
                            cboDefaultValue.SelectedValue = CType(TELLERAObject, UDFDefinition).DefaultValue
                        End If
                        dvwItems.RowFilter = "LEN(Description) <> 0 AND ID <> " + CStr(0)
                    End If
                    Common.BaseObjects.Functions.SelectField(Me, CType(TELLERAObject, UDFDefinition).SelectedFieldName)
                    Exit Sub
                Else
                    DialogResult = Windows.Forms.DialogResult.OK
                End If
            End If

            Close()
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

#End Region

End Class
