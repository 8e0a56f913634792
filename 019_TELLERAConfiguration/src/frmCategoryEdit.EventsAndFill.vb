' Loads a Category held in TELLERAObject into the edit form's controls and keeps dependent
' controls in step as the user edits. FillForm copies every field into the controls in a set
' order, then attaches the building and tab handlers. The checkbox and combo handlers enable,
' clear or resize related controls so only the active mode keeps values. The states grid is bound
' to the shared dvwStates view: CellValueChanged gives new rows negative temporary IDs and checks
' length and duplicates, btnDelete removes unsaved rows and blanks saved ones, and tab changes
' refilter the view and rebind cboDefaultState. intDefaultValue carries the chosen default state
' across those rebinds, and blnProcessingStates blocks re-entry while the grid handler writes to
' its own cells.
Imports System.Drawing
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Windows.Forms.VisualStyles
Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Windows.Forms.Design

Imports System.Object
Imports System.Collections.Generic
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Controls

Imports System.Web.HttpUtility
Imports SpiceLogic.WinHTMLEditor.WinForm

Partial Public Class frmCategoryEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

#Region " Form Events "

#Region " Custom Methods "

#Region " Definitions "

#End Region

#Region " General "

#End Region

#Region " Category "

    ''' <summary>
    ''' FillForm attaches this handler with AddHandler only after chkAllBuildings has been loaded
    ''' from the object, so SetTabs runs on user changes and not while the form is filling.
    ''' </summary>
    Private Sub chkAllBuildings_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        SetTabs()
    End Sub

#End Region

#Region " States "

    Private Sub chkUseStates_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkUseStates.CheckedChanged

        Try

            ' When blnSkipStatesCheck is set, nothing happens, so code can toggle the box without
            ' rebuilding the states tab or clearing the default state.
            If Not blnSkipStatesCheck Then
                SetStatesTab()
                If chkUseStates.Checked Then
                    cboDefaultState.Enabled = True
                Else
                    ' Clearing to 0 before disabling keeps a disabled combo from holding a default
                    ' state that no longer applies.
                    cboDefaultState.SelectedValue = 0
                    cboDefaultState.Enabled = False
                End If
            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try


    End Sub

#End Region

#End Region

#Region " Category "

    Private Sub cboCategoryType_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCategoryType.SelectionChangeCommitted, cboCategoryType.SelectedValueValidated

        Try

            ' The committed value is captured before SetCategoryTypeFields and SetTabs run and
            ' written back afterwards, so the combo ends on the user's choice whatever those calls
            ' do to it; SelectedValueValidated sends typed entries down the same path.
            strCategoryType = cboCategoryType.SelectedValue
            SetCategoryTypeFields()
            SetTabs()
            cboCategoryType.SelectedValue = strCategoryType
            cboCategoryType.Focus()

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub chkInternational_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkInternational.CheckedChanged
        Try

            ' International addresses have no state or zip, so both are emptied and hidden, and
            ' the city box takes the country box's full width.
            If chkInternational.Checked Then
                lblCityStateZip.Text = "City:"
                txtState.Text = String.Empty
                txtZipCode.Text = String.Empty
                txtState.Visible = False
                txtZipCode.Visible = False
                txtCity.Width = txtCountry.Width
            Else
                lblCityStateZip.Text = "City ST Zip:"
                txtState.Visible = True
                txtZipCode.Visible = True
                ' The city box stops 8 pixels short of the state box, e.g. txtCity.Left 100 and
                ' txtState.Left 300 gives a width of 192.
                txtCity.Width = txtState.Left - 8 - txtCity.Left
            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub txtDescription_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescription.TextChanged

        Try

            ' The window caption follows the description as it is typed.
            Me.Text = txtDescription.Text

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub chkUseCutOff_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkUseCutOff.CheckedChanged

        Try

            ' Time-based cut-off and hours-based cut-off are exclusive: choosing time zeroes and
            ' disables hours and enables the time panel.
            If chkUseCutOff.Checked Then
                numCutOffHours.Value = 0
                numCutOffHours.Enabled = False
                lblCutOffHours.Enabled = False
                pnlCutOffTime.Enabled = True
            Else
                ' Switching back to hours resets the time and sets days to 1 before disabling the
                ' panel, so the unused mode is left at fixed defaults.
                timCutOffTime.TimeSelected = #1/2/1900#
                numCutOffDays.Value = 1
                pnlCutOffTime.Enabled = False
                numCutOffHours.Enabled = True
                lblCutOffHours.Enabled = True
            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub chkExternalService_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkExternalService.CheckedChanged

        Try

            ' Same pattern as the states checkbox: turning the feature off resets the provider to
            ' 0 and locks the combo.
            If chkExternalService.Checked Then
                cboExternalProvider.Enabled = True
            Else
                cboExternalProvider.SelectedValue = 0
                cboExternalProvider.Enabled = False
            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

#End Region

#Region " DGV Events "

    Private Sub dgvStates_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvStates.CellEnter

        Try

            ' Remembers the description as it was when the cell was entered, so CellValueChanged
            ' can restore it when the new value duplicates another row; Nz turns a new row's null
            ' into an empty string.
            strCurrentState = Nz(dgvStates.Rows(e.RowIndex).Cells("Description").Value, String.Empty)

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try


    End Sub

    Private Sub dgvStates_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvStates.CellValueChanged

        Try

            ' Row index -1 is the header. The flag stops re-entry, because this handler writes
            ' into cells of the same row and each write raises CellValueChanged again.
            If e.RowIndex >= 0 AndAlso Not blnProcessingStates Then

                ' Each Throw below resets the flag first, because the throw skips the reset at the
                ' end and the Catch does not clear it.
                blnProcessingStates = True

                DataChanged = True

                ' A row with no ID is new. It gets a temporary negative ID: with intStateCounter
                ' starting at 1 from FillForm, the first new row gets -10000 and the next -10001.
                ' btnDelete relies on ID < 0 to remove such rows outright.
                If IsNull(dgvStates.Rows(e.RowIndex).Cells("ID").Value) Then
                    dgvStates.Rows(e.RowIndex).Cells("ID").Value = -9999 - intStateCounter
                    dgvStates.Rows(e.RowIndex).Cells("PreExisting").Value = 0
                    dgvStates.Rows(e.RowIndex).Cells("InUse").Value = 0
                    intStateCounter += 1
                End If

                ' Every changed row, new or saved, is flagged as edited.
                dgvStates.Rows(e.RowIndex).Cells("Edited").Value = 1

                Dim lstMessages As New ErrorList

                ' Walks the state schema rows only to find the Description column, whose
                ' AllowDBNull and ColumnSize drive validation.
                For Each drwCol As DataRow In DirectCast(TELLERAObject, Category).StateColumnDefinition.Rows
                    If drwCol("ColumnName") = "Description" Then
                        ' A non-empty description is validated against the column size; if it is
                        ' too long it is cut to ColumnSize, e.g. a 60-character entry in a
                        ' 50-character column keeps its first 50 characters, and then the messages
                        ' are shown.
                        If Not Nz(dgvStates.Rows(e.RowIndex).Cells("Description").Value, String.Empty) = String.Empty Then
                            ValidateFieldString(dgvStates.Rows(e.RowIndex).Cells("Description").Value, "State Description", Not drwCol("AllowDBNull"), drwCol("ColumnSize"), lstMessages)
                            If lstMessages.ErrorsExist Then
                                If dgvStates.Rows(e.RowIndex).Cells("Description").Value.ToString.Length > drwCol("ColumnSize") Then
                                    dgvStates.Rows(e.RowIndex).Cells("Description").Value = dgvStates.Rows(e.RowIndex).Cells("Description").Value.ToString.Substring(0, drwCol("ColumnSize"))
                                End If
                                lstMessages.Show()
                            End If
                            Exit For
                        Else
                            ' An empty description is allowed on an unused state, since blank rows
                            ' are how deletions are marked and the view filter hides them. A state
                            ' referenced by service orders gets its previous description back, and
                            ' the edit is refused.
                            If CBool(dgvStates.Rows(e.RowIndex).Cells("InUse").Value) Then
                                dgvStates.Rows(e.RowIndex).Cells("Description").Value = dgvStates.Rows(e.RowIndex).Cells("PreviousDescription").Value
                                blnProcessingStates = False
                                Throw New Exception("State must have a value. " & vbNewLine & vbNewLine & _
                                       "This State is referenced by existing Service Orders.", TELLERAException)
                            End If
                            Exit For
                        End If
                    End If
                Next

                ' Duplicate check against every other non-new row, matched by ID; on a clash the
                ' description reverts to the value captured in CellEnter.
                For Each drwState As DataGridViewRow In dgvStates.Rows
                    If Not drwState.IsNewRow Then
                        If Not Nz(drwState.Cells("ID").Value, 0) = Nz(dgvStates.Rows(e.RowIndex).Cells("ID").Value, 0) Then
                            If Nz(drwState.Cells("Description").Value, String.Empty) = Nz(dgvStates.Rows(e.RowIndex).Cells("Description").Value, String.Empty) Then
                                dgvStates.Rows(e.RowIndex).Cells("Description").Value = strCurrentState
                                blnProcessingStates = False
                                Throw New Exception("'" & drwState.Cells("Description").Value & "' already exists in the State list.", TELLERAException)
                            End If
                        End If
                    End If
                Next

                blnProcessingStates = False

            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' FillForm attaches this handler after loading, so the initial tab setup does not run it.
    ''' </summary>
    Private Sub tabItem_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        Try

            Dim strTemp As String = "LEN(TRIM(Description)) <> 0"

            blnInitializeStatesTab = True

            ' Without an AcceptButton on the terms tab, Enter in the editor does not press OK.
            If tabItem.SelectedTab Is tabTermsAndConditions Then
                Me.AcceptButton = Nothing
            Else
                Me.AcceptButton = btnOK
            End If

            If chkUseStates.Checked Then
                ' Moving focus off the grid before refiltering ends any cell edit still in
                ' progress.
                btnOK.Focus()
                tabItem.Focus()
                ' Entering the states tab saves the combo's default into intDefaultValue, unbinds
                ' the combo, and filters the grid to non-blank rows with a nonzero ID, i.e.
                ' "LEN(TRIM(Description)) <> 0 AND ID <> 0".
                If tabItem.SelectedTab Is tabStates Then
                    If cboDefaultState.DataSource IsNot Nothing Then
                        intDefaultValue = cboDefaultState.SelectedValue
                    End If
                    cboDefaultState.DataSource = Nothing
                    dvwStates.RowFilter = strTemp & " AND ID <> " & 0
                    SetColors()
                ElseIf tabItem.SelectedTab Is tabDescription Then
                    ' Returning to the description tab commits grid edits to the table, then binds
                    ' the combo to a fresh DataView of non-blank states sorted by description, so
                    ' its filter and position are separate from the grid's, and reselects the
                    ' saved default.
                    dvwStates.Table.AcceptChanges()
                    dvwStates.RowFilter = strTemp
                    dvwStates.Sort = "Description"
                    Dim dvwTemp As New DataView(dvwStates.Table)
                    dvwTemp.RowFilter = strTemp
                    dvwTemp.Sort = "Description"
                    cboDefaultState.DataSource = dvwTemp
                    cboDefaultState.DisplayMember = "Description"
                    cboDefaultState.ValueMember = "ID"
                    cboDefaultState.SelectedValue = intDefaultValue
                End If
            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub


    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        Try

            ' Throws when nothing is selected.
            If dgvStates.SelectedRows.Count = 0 Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            End If

            Me.Cursor = Cursors.WaitCursor
            DataChanged = True

            Dim rowsToBeDeleted As New Generic.List(Of DataGridViewRow)

            ' First pass only checks and collects: the first in-use state throws before any row is
            ' touched, so deleting a selection is all-or-nothing, and SelectedRows is never
            ' changed while it is being enumerated.
            For Each drwRow As DataGridViewRow In dgvStates.SelectedRows
                If Not drwRow.IsNewRow Then
                    If drwRow.Cells("InUse").Value Then
                        Throw New Exception("'" & drwRow.Cells("Description").Value.ToString & "' cannot be selected for deletion. " & vbNewLine & vbNewLine & _
                            "This State is referenced by existing Service Orders.", TELLERAException)
                    Else
                        rowsToBeDeleted.Add(drwRow)
                    End If
                End If
            Next

            For Each drwRow As DataGridViewRow In rowsToBeDeleted
                ' Deleting the current default state resets the default to 0.
                If drwRow.Cells("ID").Value = intDefaultValue Then
                    intDefaultValue = 0
                End If
                ' Negative IDs are unsaved rows created in CellValueChanged and are simply
                ' removed. Saved rows are kept, blanked and flagged as edited, so the blank filter
                ' hides them and the save still sees them.
                If drwRow.Cells("ID").Value < 0 Then
                    dgvStates.Rows.Remove(drwRow)
                Else
                    drwRow.Cells("Edited").Value = 1
                    drwRow.Cells("Description").Value = String.Empty
                End If
            Next

            ' Committing the changes lets the view's filter drop the blanked rows, and SetColors
            ' repaints what remains.
            dvwStates.Table.AcceptChanges()
            SetColors()

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub btnSetColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSetColor.Click
        SetColor()
    End Sub

    Private Sub btnClearColor_Click(sender As Object, e As EventArgs) Handles btnClearColor.Click
        ClearColor()
    End Sub

    Private Sub rdoHTML_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoPlainText.CheckedChanged, rdoHTML.CheckedChanged

        Try

            ' Both buttons raise this event on every switch, one unchecking and one checking.
            ' rdoPlainText raises it on every switch, so SetHTMLText runs once whichever way the
            ' user moves.
            If sender Is rdoPlainText Then
                SetHTMLText()
            End If

            ' Only the button that became checked swaps the editor control, so SetHTMLControl also
            ' runs once per switch.
            If DirectCast(sender, TELLERA.Common.Controls.RadioButton).Checked Then
                SetHTMLControl()
            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub txtHTML_Leave(sender As Object, e As EventArgs) Handles txtHTML.Leave
        SetHTMLText()
    End Sub

    Private Sub txtPlainText_Leave(sender As Object, e As EventArgs) Handles txtPlainText.Leave

        Try

            ' The plain text is pushed into the HTML body only after a change, so leaving an
            ' untouched box does not overwrite the HTML.
            If DataChanged Then
                txtHTML.BodyHtml = txtPlainText.Text
            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

#End Region

#Region " Calculations Events "

    Private Sub cboCurrencySymbol_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCurrencySymbol.SelectionChangeCommitted, cboCurrencySymbol.SelectedValueValidated

        Try

            ' An empty selection falls back to the first currency, so the calculation list below
            ' always gets a currency.
            If cboCurrencySymbol.CheckValueSelected = Common.Constants.EMSIDNothing Then
                cboCurrencySymbol.SelectedIndex = 0
            End If

            ' The calculation list is reloaded for this category's ID in the chosen currency.
            pikCalculations.Items = Common.List.Calculations(CalculationParentType.Category, DirectCast(TELLERAObject, Category).ID, cboCurrencySymbol.SelectedValue)

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

#End Region


    Private Sub dgvStates_Sorted(sender As Object, e As EventArgs) Handles dgvStates.Sorted
        ' Sorting rebuilds the grid's row display, so state colours are applied again.
        SetColors()
    End Sub

    Protected Overrides Sub FillForm()

        Try

            Me.Cursor = Cursors.WaitCursor

            ' The base form fills first; the category's own fields are applied on top of it.
            MyBase.FillForm()

            Functions.SetHTMLEditorControl(txtHTML)

            timCutOffTime.TimeFormat = TELLERAUser.FormatTime

            pnlExternalService.Visible = TELLERASettings.CategoryShowExternalService

            dgvStates.ReadOnly = False
            dgvStates.RowHeadersVisible = True
            dgvStates.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing
            dgvStates.CellBorderStyle = DataGridViewCellBorderStyle.[Single]
            dgvStates.AllowUserToAddRows = True
            dgvStates.StandardTab = False

            ' Each license check below hides a feature's control when that license key is absent.
            If Not TELLERASettings.LicenseKeys.Contains(Common.LicenseEnums.LicenseKey.PerBuilding) Then
                chkAllBuildings.Visible = False
            End If

            txtDescription.Text = DirectCast(TELLERAObject, Category).Description
            txtPrintSequence.Value = DirectCast(TELLERAObject, Category).PrintSequence

            ' strCategoryType is kept in step with the combo for
            ' cboCategoryType_SelectionChangeCommitted.
            If DirectCast(TELLERAObject, Category).ResourceCategoryTypeCode IsNot Nothing Then
                cboCategoryType.SelectedValue = DirectCast(TELLERAObject, Category).ResourceCategoryTypeCode
                strCategoryType = DirectCast(TELLERAObject, Category).ResourceCategoryTypeCode
            End If

            ' Once service orders exist, the category type is locked.
            cboCategoryType.Enabled = Not DirectCast(TELLERAObject, Category).ServiceOrdersExist

            cboDefaultService.SelectedValue = DirectCast(TELLERAObject, Category).DefaultServeTypeID
            txtEmailAddress.Text = DirectCast(TELLERAObject, Category).EmailAddress

            chkInactive.Checked = Not DirectCast(TELLERAObject, Category).Active
            chkDisplayOnWeb.Checked = DirectCast(TELLERAObject, Category).DisplayOnWeb
            chkAllBuildings.Checked = DirectCast(TELLERAObject, Category).AllBuildings
            chkAllowNotesEdit.Checked = DirectCast(TELLERAObject, Category).AllowNotesEdit

            ' Attached here so that loading chkAllBuildings above did not trigger SetTabs.
            AddHandler chkAllBuildings.CheckedChanged, AddressOf chkAllBuildings_CheckedChanged

            txtProviderName.Text = DirectCast(TELLERAObject, Category).ProviderName
            txtAddress1.Text = DirectCast(TELLERAObject, Category).Address1
            txtAddress2.Text = DirectCast(TELLERAObject, Category).Address2
            txtCity.Text = DirectCast(TELLERAObject, Category).City
            txtState.Text = DirectCast(TELLERAObject, Category).State
            txtZipCode.Text = DirectCast(TELLERAObject, Category).ZipCode
            txtCountry.Text = DirectCast(TELLERAObject, Category).Country
            txtPhone.Text = DirectCast(TELLERAObject, Category).Phone
            txtFax.Text = DirectCast(TELLERAObject, Category).Fax
            chkInternational.Checked = DirectCast(TELLERAObject, Category).InternationalFormat

            chkExpandGroupings.Checked = DirectCast(TELLERAObject, Category).ExpandGroupings
            chkUseCutOff.Checked = DirectCast(TELLERAObject, Category).UseCutOff
            chkUseProductionItems.Checked = DirectCast(TELLERAObject, Category).UseProductionAreas

            chkExternalService.Checked = DirectCast(TELLERAObject, Category).ExternalService
            chkExcludeFromServicesIndicator.Checked = DirectCast(TELLERAObject, Category).ExcludeFromServicesIndicator

            cboCurrencySymbol.SelectedValue = DirectCast(TELLERAObject, Category).CurrencySymbolID

            chkVisitor.Checked = DirectCast(TELLERAObject, Category).Visitor

            ' BEOColumn 1 selects the first column; any other value selects the second.
            If DirectCast(TELLERAObject, Category).BEOColumn = 1 Then
                rdoBEOColumn1.Checked = True
            Else
                rdoBEOColumn2.Checked = True
            End If

            ' Setting chkExternalService above already ran its handler, so the provider text is
            ' loaded only when the feature is on; otherwise it stays at 0.
            If chkExternalService.Checked Then
                cboExternalProvider.Text = DirectCast(TELLERAObject, Category).ExternalProvider
            Else
                cboExternalProvider.SelectedValue = 0
            End If

            ' Setting chkUseCutOff above already reset the other mode's controls, so only the
            ' active mode's stored values are loaded.
            If chkUseCutOff.Checked Then
                timCutOffTime.TimeSelected = DirectCast(TELLERAObject, Category).CutOffTime
                numCutOffDays.Value = DirectCast(TELLERAObject, Category).CutOffDays
            Else
                numCutOffHours.Value = DirectCast(TELLERAObject, Category).CutOffHours
            End If

            cboDefaultQuantity.SelectedValue = DirectCast(TELLERAObject, Category).QuickModeQuantityFlag
            chkExpressCheckout.Checked = DirectCast(TELLERAObject, Category).ExpressCheckout
            chkBillingReferenceRequired.Checked = DirectCast(TELLERAObject, Category).BillingReferenceRequired
            chkPONumberRequired.Checked = DirectCast(TELLERAObject, Category).PONumberRequired
            chkAllowWeekendAdd.Checked = DirectCast(TELLERAObject, Category).AllowWeekendAdd
            numWebSequence.Value = DirectCast(TELLERAObject, Category).WebSequence

            numMinAmount.Value = DirectCast(TELLERAObject, Category).MinAmount

            DateAdded = DirectCast(TELLERAObject, Category).DateAdded
            AddedBy = DirectCast(TELLERAObject, Category).AddedBy
            DateChanged = DirectCast(TELLERAObject, Category).DateChanged
            ChangedBy = DirectCast(TELLERAObject, Category).ChangedBy

            ' The same terms text seeds both the HTML editor and the plain-text box.
            txtHTML.BodyHtml = DirectCast(TELLERAObject, Category).TermsAndConditions
            txtPlainText.Text = DirectCast(TELLERAObject, Category).TermsAndConditions

            ' Each picker falls back to the default list for ID 0 when the category carries none
            ' of its own.
            If DirectCast(TELLERAObject, Category).Buildings IsNot Nothing Then
                pikBuildings.Items = DirectCast(TELLERAObject, Category).Buildings
            Else
                pikBuildings.Items = TELLERA.Common.List.Buildings(0)
            End If

            If DirectCast(TELLERAObject, Category).Calculations IsNot Nothing Then
                pikCalculations.Items = DirectCast(TELLERAObject, Category).Calculations
            Else
                pikCalculations.Items = TELLERA.Common.List.Calculations(CalculationParentType.Category, 0, DirectCast(TELLERAObject, Category).CurrencySymbolID)
            End If

            If DirectCast(TELLERAObject, Category).RequiredFields IsNot Nothing Then
                pikRequiredFields.Items = DirectCast(TELLERAObject, Category).RequiredFields
            Else
                pikRequiredFields.Items = TELLERA.Common.List.AttendeeRequiredFields(0)
            End If

            chkUseStates.Checked = DirectCast(TELLERAObject, Category).UseStates
            ' Without stored states, a fresh list is built from the category's state column
            ' definition.
            If DirectCast(TELLERAObject, Category).States Is Nothing Then
                dvwStates = TELLERA.Common.List.CategoryStates(0, True, True, DirectCast(TELLERAObject, Category).StateColumnDefinition, False)
            Else
                dvwStates = DirectCast(TELLERAObject, Category).States
            End If

            dvwStates.AllowDelete = True

            ' The combo gets its own DataView with the stored sort. The grid gets the original
            ' view with its sort cleared, so rows appear in table order.
            Dim dvwTemp As New DataView(dvwStates.Table)
            dvwTemp.Sort = dvwStates.Sort
            cboDefaultState.DataSource = dvwTemp

            dvwStates.Sort = String.Empty
            dgvStates.DataSource = dvwStates

            ' Column 1 is read-only, and neither of the first two columns can be sorted by
            ' clicking.
            dgvStates.Columns(1).ReadOnly = True
            dgvStates.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
            dgvStates.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable

            cboDefaultState.SelectedValue = DirectCast(TELLERAObject, Category).DefaultStateID
            ' intDefaultValue is read back from the combo after binding, so it holds what the
            ' combo actually selected. The counter restarts at 1, so the first new state gets ID
            ' -10000.
            intDefaultValue = cboDefaultState.SelectedValue
            intStateCounter = 1

            ' Attached only after all states binding is done.
            AddHandler tabItem.SelectedIndexChanged, AddressOf tabItem_SelectedIndexChanged

            ' SetTabs, SetCategoryTypeFields and SetStatesTab run last, after every field they
            ' depend on has been loaded.
            SetTabs()

            SetCategoryTypeFields()
            SetStatesTab()

            cboDefaultTimeInUseMethod.SelectedValue = DirectCast(TELLERAObject, Category).DefaultTimeInUseMethod
            cboDefaultQuantityType.SelectedValue = DirectCast(TELLERAObject, Category).DefaultQuantityType

            If Not TELLERASettings.LicenseKeys.Contains(Common.LicenseEnums.LicenseKey.SkedTrackEvents) Then
                chkUseProductionItems.Visible = False
            End If

            If Not TELLERASettings.LicenseKeys.Contains(Common.LicenseEnums.LicenseKey.States) Then
                chkUseStates.Visible = False
            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Protected Overrides Sub FormActivated()

        MyBase.FormActivated()

        Try

            ' blnDisplaying limits this to the first activation, so later reactivations do not
            ' move focus; the description is focused only when the first tab is showing.
            If Not blnDisplaying Then

                blnDisplaying = True

                If tabItem.SelectedIndex = 0 Then
                    txtDescription.Focus()
                End If

            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

#End Region

End Class
