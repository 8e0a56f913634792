' Runs a two-page wizard that applies one set of property changes to many rooms at once. On the
' first page, each property has a checkbox that enables its editor, and EnableNext keeps Next
' disabled until at least one property is checked and each checked combo has a value. MoveNext
' checks the setup-type capacities and then shows the room picker page, where the button becomes
' Finish. On Finish, SaveProperties sends only the checked properties as parameters, together with
' XML lists built by the Get* functions, to one stored procedure, then closes the form. The
' setup-type grid and the default-setup-type combo share dvwSetupTypes, and every edit to the grid
' rebuilds the combo.
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports CommonEnums = TELLERA.Common.Constants

Public Class frmRoomConfigurationWizard

#Region " Data "

    ''' <summary>
    ''' Setup-type rows bound to dgvSetupTypes; GetSetupTypes and the capacity check in MoveNext
    ''' read this same view, so grid edits reach both.
    ''' </summary>
    Private dvwSetupTypes As DataView
    ''' <summary>
    ''' User-defined field rows bound to dgvUDFs; SetUDFValue and ClearUDFValue write into it and
    ''' GetUDFs serialises it.
    ''' </summary>
    Private dvwUDFs As DataView

    ''' <summary>
    ''' Row filter built from the ListType enum values, matching rows flagged as available and
    ''' active; the enum values are concatenated into the filter text as numbers.
    ''' </summary>
    Private strFilterAvailable As String = "Selected = " & CommonEnums.ListType.Available & " AND Active <> 0"
    Private strFilterSelected As String = "Selected = " & CommonEnums.ListType.Selected

#End Region

#Region " Form "

    ''' <summary>
    ''' Remembers the resource last chosen in GetResourceID, so the next picker opens on that
    ''' resource's category; it stays 0 until a pick is confirmed.
    ''' </summary>
    Private intFeatureResourceID As Int32

#End Region

#Region " Form Events "

    Private Sub frmRoomConfigurationWizard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Fills captions, lookup lists, licence-dependent visibility and the grids before any
        ' checkbox handler can run EnableNext against them.
        FillForm()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Close()

    End Sub

    Private Sub chkFeatures_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFeatures.CheckedChanged

        ' Each property checkbox follows the same pattern: enable its editor, bring its tab
        ' forward where it has one, and recompute whether Next is allowed.
        pnlFeatures.Enabled = chkFeatures.Checked
        tabItems.SelectedTab = tabFeatures
        EnableNext()

    End Sub

    Private Sub chkExcludedResources_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkExcludedResources.CheckedChanged

        pnlExcludedResources.Enabled = chkExcludedResources.Checked
        tabItems.SelectedTab = tabExcludedResources
        EnableNext()

    End Sub

    Private Sub chkFloor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFloor.CheckedChanged

        cboFloor.Enabled = chkFloor.Checked
        EnableNext()

    End Sub

    Private Sub chkAccount_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAccount.CheckedChanged

        cboAccount.Enabled = chkAccount.Checked
        EnableNext()

    End Sub

    Private Sub chkRoomType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRoomType.CheckedChanged

        cboRoomType.Enabled = chkRoomType.Checked
        EnableNext()

    End Sub

    Private Sub chkSetupHours_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSetupHours.CheckedChanged

        numSetupHours.Enabled = chkSetupHours.Checked
        EnableNext()

    End Sub

    Private Sub chkTeardownHours_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTeardownHours.CheckedChanged

        numTeardownHours.Enabled = chkTeardownHours.Checked
        EnableNext()

    End Sub

    Private Sub chkRoomSize_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkRoomSize.CheckedChanged

        numRoomSize.Enabled = chkRoomSize.Checked
        EnableNext()

    End Sub

    Private Sub chkAcademicSpace_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAcademicSpace.CheckedChanged

        pnlAcademic.Enabled = chkAcademicSpace.Checked
        EnableNext()

    End Sub

    Private Sub chkUpdateDisplayOnWeb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUpdateDisplayOnWeb.CheckedChanged

        pnlDisplayOnWeb.Enabled = chkUpdateDisplayOnWeb.Checked
        EnableNext()

    End Sub

    Private Sub chkActive_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkActive.CheckedChanged

        pnlActive.Enabled = chkActive.Checked
        EnableNext()

    End Sub

    Private Sub chkRequiresCheckIn_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRequiresCheckIn.CheckedChanged

        pnlRequiresCheckIn.Enabled = chkRequiresCheckIn.Checked
        EnableNext()

    End Sub

    Private Sub chkPromptForBillingReference_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPromptForBillingReference.CheckedChanged

        pnlPromptForBillingReference.Enabled = chkPromptForBillingReference.Checked
        EnableNext()

    End Sub

    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click

        MovePrevious()

    End Sub

    ''' <summary>
    ''' One handler covers both commit and validation events of all three required combos, so the
    ''' Next button tracks whichever way a value gets chosen.
    ''' </summary>
    Private Sub cboFloor_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFloor.SelectionChangeCommitted, cboFloor.SelectedValueValidated, cboRoomType.SelectedValueValidated, cboRoomType.SelectionChangeCommitted, cboDefaultSetupType.SelectionChangeCommitted, cboDefaultSetupType.SelectedValueValidated

        EnableNext()

    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

        MoveNext()

    End Sub

    ''' <summary>
    ''' Fires when the room picker's selection changes, so Finish is enabled only while at least one
    ''' room is selected.
    ''' </summary>
    Private Sub rpRooms_Updated() Handles rpRooms.Updated

        EnableNext()

    End Sub

    Private Sub chkSetupTypes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSetupTypes.CheckedChanged

        Try

            pnlSetupTypes.Enabled = chkSetupTypes.Checked
            tabItems.SelectedTab = tabSetupTypes
            EnableNext()

            ' Enabling the panel does not restore the per-row cell state, so each row's capacity
            ' cells are re-enabled or disabled from its In Use flag.
            If chkSetupTypes.Checked Then
                For Each dgvRow As DataGridViewRow In dgvSetupTypes.Rows
                    SetReadOnlySetupCells(dgvRow.Index)
                Next
            End If

            ' The default setup type is only meaningful when setup types are being set; EnableNext
            ' also requires a value in it while this box is checked.
            cboDefaultSetupType.Enabled = chkSetupTypes.Checked

        Catch ex As Exception

            Call ErrorHandler(ex)

        End Try

    End Sub

    Private Sub dgvSetupTypes_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSetupTypes.CellValueChanged

        Try

            If e.RowIndex >= 0 Then

                ' The column index of the event is compared with the In Use column's DisplayIndex,
                ' not its Index, so this branch depends on the column not being reordered.
                If e.ColumnIndex = dgvSetupTypes.Columns("In Use").DisplayIndex Then
                    ' Clearing In Use zeroes both capacities, so an unused type goes out as 0/0
                    ' and cannot fail the min-versus-max check in MoveNext.
                    If Not dgvSetupTypes.Rows(e.RowIndex).Cells("In Use").Value Then
                        dgvSetupTypes.Rows(e.RowIndex).Cells("Min Capacity").Value = 0
                        dgvSetupTypes.Rows(e.RowIndex).Cells("Max Capacity").Value = 0
                    End If
                    SetReadOnlySetupCells()
                End If

                ' Clamps Min Capacity into 0..999999, with a null counted as 0; for example -5
                ' becomes 0 and 1500000 becomes 999999. Max Capacity is clamped the same way
                ' below.
                If Functions.IsNull(dgvSetupTypes.Rows(e.RowIndex).Cells("Min Capacity").Value) OrElse dgvSetupTypes.Rows(e.RowIndex).Cells("Min Capacity").Value < 0 Then

                    dgvSetupTypes.Rows(e.RowIndex).Cells("Min Capacity").Value = 0

                ElseIf dgvSetupTypes.Rows(e.RowIndex).Cells("Min Capacity").Value > 999999 Then

                    dgvSetupTypes.Rows(e.RowIndex).Cells("Min Capacity").Value = 999999

                End If

                If Functions.IsNull(dgvSetupTypes.Rows(e.RowIndex).Cells("Max Capacity").Value) OrElse dgvSetupTypes.Rows(e.RowIndex).Cells("Max Capacity").Value < 0 Then

                    dgvSetupTypes.Rows(e.RowIndex).Cells("Max Capacity").Value = 0

                ElseIf dgvSetupTypes.Rows(e.RowIndex).Cells("Max Capacity").Value > 999999 Then

                    dgvSetupTypes.Rows(e.RowIndex).Cells("Max Capacity").Value = 999999

                End If

                ' Marks the row as changed by the user; the flag lives in the bound row alongside
                ' the capacities.
                dgvSetupTypes.Rows(e.RowIndex).Cells("Edited").Value = 1

            End If

            ' Runs even for header events (row index -1), so the default-setup-type combo always
            ' reflects the current In Use flags.
            UpdateDefaultSetupTypeList()

        Catch ex As Exception

            Call ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Sorting rebuilds the grid rows and re-enabling the grid does not reapply cell states, so
    ''' both events walk every row and reset the capacity cells from In Use.
    ''' </summary>
    Private Sub dgvSetupTypes_Sorted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvSetupTypes.Sorted, dgvSetupTypes.EnabledChanged

        Try

            If dgvSetupTypes.Enabled Then
                For Each dgvRow As DataGridViewRow In dgvSetupTypes.Rows
                    SetReadOnlySetupCells(dgvRow.Index)
                Next
            End If

        Catch ex As Exception

            Call ErrorHandler(ex)

        End Try

    End Sub

    Private Sub chkUDFs_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUDFs.CheckedChanged

        pnlUDFs.Enabled = chkUDFs.Checked
        tabItems.SelectedTab = tabUDFs
        EnableNext()

    End Sub

    ''' <summary>
    ''' Double-clicking the UDF grid opens the same value editor as the Set button.
    ''' </summary>
    Private Sub btnSetUDFValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetUDFValue.Click, dgvUDFs.DoubleClick

        SetUDFValue()

    End Sub

    Private Sub btnClearUDFValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearUDFValue.Click

        ClearUDFValue()

    End Sub

    Private Sub dgvSetupTypes_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvSetupTypes.DataError

        Try
            ' Only format errors (non-numeric text in a capacity cell) turn into a user message,
            ' and it is routed through ErrorHandler like the rest of the form's errors.
            If TypeOf (e.Exception) Is System.FormatException Then
                Throw New Exception("Value must be a numeric value between 0 and " & 999999 & ".", Variables.TELLERAException)
            End If
        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try

    End Sub

    Private Sub rdoRequiresCheckInYes_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoRequiresCheckInYes.CheckedChanged
        Try
            ' Check-in minutes only apply when check-in is required; choosing No resets them to 0,
            ' so SaveProperties sends 0 minutes in that case.
            If rdoRequiresCheckInYes.Checked Then
                numCheckInMinutes.Enabled = True
            Else
                numCheckInMinutes.Value = 0
                numCheckInMinutes.Enabled = False
            End If
        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region " Methods "

    Private Sub FillForm()

        Try

            ' Captions use the configured singular room title and billing-reference title instead
            ' of fixed words.
            Text = Variables.TELLERASettings.RoomTitleSingular & " Configuration Wizard"
            lblRoomProperties.Text = Variables.TELLERASettings.RoomTitleSingular & " Properties"
            chkRoomType.Text = Variables.TELLERASettings.RoomTitleSingular & " Type:"
            chkPromptForBillingReference.Text = "Prompt For " & Variables.TELLERASettings.BillingReferenceTitleSingular & ":"

            cboRoomType.DataSource = List.RoomTypes(True, False)
            cboFloor.DataSource = List.Floors(True, False, -1)
            cboAccount.DataSource = List.Accounts(True)

            ' Room size is hidden on databases below this patch number; SaveProperties applies the
            ' same test, so a hidden field is never sent.
            If DataAccessComponent.PatchNumber < 201705182 Then
                chkRoomSize.Visible = False
                numRoomSize.Visible = False
            End If
            ' The academic and check-in options appear only when their licence key is present; a
            ' hidden checkbox cannot be checked, so its parameters are never added.
            If Not Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.AcademicSpace) Then
                chkAcademicSpace.Visible = False
                pnlAcademic.Visible = False
            End If

            If Not Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.CheckInSpace) Then
                chkRequiresCheckIn.Visible = False
                pnlRequiresCheckIn.Visible = False
            End If

            pikFeatures.Items = List.Features()
            pikExcludedResources.Items = List.Resources()

            ' Loads the setup-type list with argument 0; FillSetupTypes renames its columns and
            ' binds it, so it must be assigned first.
            dvwSetupTypes = List.SetupTypes(0)

            ' The setup-type grid is editable because users type capacities and tick In Use
            ' directly in it.
            dgvSetupTypes.ReadOnly = False
            dgvSetupTypes.CellBorderStyle = DataGridViewCellBorderStyle.Single
            dgvSetupTypes.StandardTab = False

            Call FillSetupTypes()

            ' UDF rows are loaded for the room parent type with id 0, and sorting is disabled on
            ' the grid.
            dvwUDFs = LocalList.UserDefinedFields(CommonEnums.ParentType.Room, 0)
            dgvUDFs.DataSource = dvwUDFs
            Call Common.Controls.Functions.DisableSort(dgvUDFs)

        Catch ex As Exception

            Call ErrorHandler(ex)

        End Try

    End Sub

    Private Sub FillSetupTypes()

        Try

            ' The second column is renamed "In Use" before binding; the grid handlers, MoveNext,
            ' GetSetupTypes and UpdateDefaultSetupTypeList all look it up by that name.
            dvwSetupTypes.Table.Columns(1).ColumnName = "In Use"
            dgvSetupTypes.DataSource = dvwSetupTypes

            UpdateDefaultSetupTypeList()

            ' Columns 0 and 4 are locked so that only In Use and the capacities can be edited.
            dgvSetupTypes.Columns(0).ReadOnly = True
            dgvSetupTypes.Columns(4).ReadOnly = True

            ' Initial per-row state: capacity cells are editable only on rows already marked In
            ' Use.
            For Each dgvRow As DataGridViewRow In dgvSetupTypes.Rows
                SetReadOnlySetupCells(dgvRow.Index)
            Next

        Catch ex As Exception

            Call ErrorHandler(ex)

        End Try

    End Sub

    Private Sub EnableNext()

        Try

            Dim booEnable As Boolean = True

            ' The visible panel tells which page is showing; the properties page validates the
            ' checkboxes, and the rooms page checks for a selected room.
            If pnlProperties.Visible Then

                ' Next stays disabled until at least one property checkbox is ticked, since
                ' otherwise there would be nothing to apply.
                If Not chkRoomType.Checked AndAlso _
                        Not chkFloor.Checked AndAlso _
                        Not chkAccount.Checked AndAlso _
                        Not chkSetupHours.Checked AndAlso _
                        Not chkTeardownHours.Checked AndAlso _
                        Not chkAcademicSpace.Checked AndAlso _
                        Not chkFeatures.Checked AndAlso _
                        Not chkExcludedResources.Checked AndAlso _
                        Not chkSetupTypes.Checked AndAlso _
                        Not chkUpdateDisplayOnWeb.Checked AndAlso _
                        Not chkActive.Checked AndAlso _
                        Not chkUDFs.Checked AndAlso _
                        Not chkRequiresCheckIn.Checked AndAlso _
                        Not chkPromptForBillingReference.Checked AndAlso _
                        Not chkRoomSize.Checked _
                        Then
                    booEnable = False
                End If

                ' A checked combo without a real selection blocks Next, so SaveProperties never
                ' sends an empty id for a checked property.
                If chkRoomType.Checked AndAlso _
                    cboRoomType.CheckValueSelected = Common.Constants.EMSIDNothing Then

                    booEnable = False

                End If

                If chkFloor.Checked AndAlso _
                    cboFloor.CheckValueSelected = Common.Constants.EMSIDNothing Then

                    booEnable = False

                End If

                If chkAccount.Checked AndAlso _
                    cboAccount.CheckValueSelected = Common.Constants.EMSIDNothing Then

                    booEnable = False

                End If

                ' With setup types checked, a default must be picked; "(none)" is a real row in
                ' that list with SetupTypeID 0, so it counts as a pick only if it differs from
                ' EMSIDNothing.
                If chkSetupTypes.Checked AndAlso _
                    cboDefaultSetupType.CheckValueSelected = Common.Constants.EMSIDNothing Then

                    booEnable = False

                End If

            Else

                ' The picker's view is filtered to count selected rooms and then unfiltered again,
                ' so other readers of rpRooms.Rooms see all rows.
                Dim dvwRooms As DataView = rpRooms.Rooms
                dvwRooms.RowFilter = "Selected <> 0"
                If dvwRooms.Count = 0 Then
                    booEnable = False
                End If
                dvwRooms.RowFilter = String.Empty

            End If

            btnNext.Enabled = booEnable

        Catch ex As Exception

            Call ErrorHandler(ex)

        End Try

    End Sub

    Private Sub MoveNext()

        Try

            If pnlProperties.Visible Then

                If chkSetupTypes.Checked Then

                    ' Only rows in use are checked. A failing row throws, ErrorHandler shows the
                    ' message, and the wizard stays on the properties page; equal min and max
                    ' pass.
                    For Each dvwRow As DataRowView In dvwSetupTypes
                        If CBool(dvwRow("In Use")) AndAlso dvwRow("Min Capacity") > dvwRow("Max Capacity") Then
                            Throw New Exception("Min Capacity must be less than Max Capacity.", Variables.TELLERAException)
                        End If
                    Next

                End If

                ' Switches to the room page: Previous becomes visible, Next becomes Finish, and
                ' EnableNext re-evaluates against room selection.
                pnlRooms.Visible = True
                pnlProperties.Visible = False
                btnPrevious.Visible = True
                btnNext.Text = "&Finish"
                EnableNext()

            Else

                ' On the room page, the same button acts as Finish and commits the changes.
                SaveProperties()

            End If

        Catch ex As Exception

            Call ErrorHandler(ex)

        End Try

    End Sub

    Private Sub MovePrevious()

        Try

            ' Returns to the properties page; all choices made there are kept, because only panel
            ' visibility changes.
            pnlRooms.Visible = False
            pnlProperties.Visible = True
            btnNext.Text = "&Next >"
            btnPrevious.Visible = False
            EnableNext()

        Catch ex As Exception

            Call ErrorHandler(ex)

        End Try

    End Sub

    Private Sub SaveProperties()

        Try

            Dim cData As New DataAccessComponent
            Dim prmParameters As SqlClient.SqlParameterCollection

            ' Parameters are added only for checked sections, each as a Set flag plus its
            ' value(s); unchecked sections contribute no parameters at all.
            prmParameters = cData.ParameterCollection

            If chkRoomType.Checked Then

                prmParameters.Add("@SetRoomType", SqlDbType.Bit).Value = True
                prmParameters.Add("@RoomTypeID", SqlDbType.Int).Value = cboRoomType.SelectedValue

            End If

            If chkFloor.Checked Then

                prmParameters.Add("@SetFloor", SqlDbType.Bit).Value = True
                prmParameters.Add("@FloorID", SqlDbType.Int).Value = cboFloor.SelectedValue

            End If


            If chkAccount.Checked Then

                prmParameters.Add("@SetAccount", SqlDbType.Bit).Value = True
                prmParameters.Add("@AccountID", SqlDbType.Int).Value = cboAccount.SelectedValue

            End If

            If chkSetupHours.Checked Then

                prmParameters.Add("@SetSetupHours", SqlDbType.Bit).Value = True
                prmParameters.Add("@SetupHours", SqlDbType.Real).Value = numSetupHours.Value

            End If

            If chkTeardownHours.Checked Then

                prmParameters.Add("@SetTeardownHours", SqlDbType.Bit).Value = True
                prmParameters.Add("@TeardownHours", SqlDbType.Real).Value = numTeardownHours.Value

            End If

            If chkAcademicSpace.Checked Then
                prmParameters.Add("@SetAcademic", SqlDbType.Bit).Value = True
                prmParameters.Add("@Academic", SqlDbType.Bit).Value = rdoAcademicYes.Checked
            End If

            If chkRequiresCheckIn.Checked Then
                ' Here the Set flag takes the checkbox state, which is always True inside this
                ' branch, and the minutes are sent whether check-in is Yes or No.
                prmParameters.Add("@SetRequiresCheckIn", SqlDbType.Bit).Value = chkRequiresCheckIn.Checked
                prmParameters.Add("@RequiresCheckIn", SqlDbType.Bit).Value = rdoRequiresCheckInYes.Checked
                prmParameters.Add("@CheckInMinutes", SqlDbType.Int).Value = numCheckInMinutes.Value
            End If

            If chkUpdateDisplayOnWeb.Checked Then
                prmParameters.Add("@SetDisplayOnWeb", SqlDbType.Bit).Value = True
                prmParameters.Add("@DisplayOnWeb", SqlDbType.Bit).Value = rdoDisplayOnWebYes.Checked
            End If

            If chkActive.Checked Then

                prmParameters.Add("@SetActive", SqlDbType.Bit).Value = True
                prmParameters.Add("@Active", SqlDbType.Bit).Value = rdoActiveYes.Checked

            End If

            If chkPromptForBillingReference.Checked Then
                prmParameters.Add("@SetPromptForBillingReference", SqlDbType.Bit).Value = True
                prmParameters.Add("@PromptForBillingReference", SqlDbType.Bit).Value = rdoPromptForBillingReferenceYes.Checked
            End If

            ' Repeats the patch test from FillForm, so room size parameters are sent only to
            ' databases at or above that patch.
            If DataAccessComponent.PatchNumber >= 201705182 AndAlso chkRoomSize.Checked Then
                prmParameters.Add("@SetRoomSize", SqlDbType.Bit).Value = True
                prmParameters.Add("@RoomSize", SqlDbType.Real).Value = numRoomSize.Value
            End If

            If chkFeatures.Checked Then

                prmParameters.Add("@SetFeatures", SqlDbType.Bit).Value = True
                ' The Overwrite flag goes alongside the list; the list holds every item currently
                ' in the features picker.
                prmParameters.Add("@OverwriteFeatures", SqlDbType.Bit).Value = chkOverwriteFeatures.Checked
                prmParameters.Add("@FeatureList", SqlDbType.Xml).Value = GetFeatures()

            End If

            If chkExcludedResources.Checked Then

                prmParameters.Add("@SetExcludedResources", SqlDbType.Bit).Value = True
                prmParameters.Add("@OverwriteExcludedResources", SqlDbType.Bit).Value = chkOverwriteExcludedResources.Checked
                prmParameters.Add("@ExcludedResourceList", SqlDbType.Xml).Value = GetExcludedResources()

            End If

            ' Setup types always bring a default setup type with them, since EnableNext required a
            ' choice in cboDefaultSetupType.
            If chkSetupTypes.Checked Then
                prmParameters.Add("@SetSetupTypes", SqlDbType.Bit).Value = chkSetupTypes.Checked
                prmParameters.Add("@OverwriteSetupTypes", SqlDbType.Bit).Value = chkOverwriteSetuptypes.Checked
                prmParameters.Add("@SetupTypeList", SqlDbType.Xml).Value = GetSetupTypes()

                prmParameters.Add("@SetDefaultSetupType", SqlDbType.Bit).Value = True
                prmParameters.Add("@DefaultSetupTypeID", SqlDbType.Int).Value = cboDefaultSetupType.SelectedValue
            End If

            If chkUDFs.Checked Then
                prmParameters.Add("@SetUDFs", SqlDbType.Bit).Value = chkUDFs.Checked
                prmParameters.Add("@OverwriteUDFs", SqlDbType.Bit).Value = chkOverwriteUDFs.Checked
                prmParameters.Add("@UDFList", SqlDbType.Xml).Value = GetUDFs()
            End If

            ' The room list and user name are sent on every save, whatever sections were checked.
            prmParameters.Add("@RoomList", SqlDbType.Xml).Value = GetRooms()
            prmParameters.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name

            ' Any failure in the call jumps to ErrorHandler before the success message and Close,
            ' so the wizard stays open with its inputs.
            cData.Execute("tellera_CFG_RoomConfiguration", prmParameters)
            cData.Dispose()
            prmParameters = Nothing

            MessageBox.Show(Variables.TELLERASettings.RoomTitleSingular & " Properties set successfully.", Variables.TELLERASettings.RoomTitleSingular & " Configuration", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Close()

        Catch ex As Exception

            Call ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Builds XML from the picker's items, with each column written as an attribute, e.g.
    ''' &lt;Features&gt;&lt;Data ID="5" ResourceID="12" /&gt;&lt;/Features&gt;.
    ''' </summary>
    Private Function GetFeatures() As String

        Dim dstData As New DataSet("Features")
        Dim datData As DataTable = dstData.Tables.Add("Data")
        Dim datRow As DataRow

        datData.Columns.Add("ID", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
        datData.Columns.Add("ResourceID", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

        For Each dvwRow As DataRowView In pikFeatures.Items
            datRow = datData.NewRow
            datRow("ID") = dvwRow("ID")
            datRow("ResourceID") = dvwRow("ResourceID")
            datData.Rows.Add(datRow)
        Next

        Return dstData.GetXml()

    End Function

    ''' <summary>
    ''' Same attribute-style XML as GetFeatures, holding only the ID of each item in the
    ''' excluded-resources picker.
    ''' </summary>
    Private Function GetExcludedResources() As String

        Dim dstData As New DataSet("ExcludedResources")
        Dim datData As DataTable = dstData.Tables.Add("Data")
        Dim datRow As DataRow

        datData.Columns.Add("ID", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

        For Each dvwRow As DataRowView In pikExcludedResources.Items
            datRow = datData.NewRow
            datRow("ID") = dvwRow("ID")
            datData.Rows.Add(datRow)
        Next

        Return dstData.GetXml()

    End Function

    ''' <summary>
    ''' Serialises every setup-type row, used or not, as ID/UseThis/MinCapacity/Capacity attributes,
    ''' mapping the grid's column names onto those attribute names.
    ''' </summary>
    Private Function GetSetupTypes() As String

        Dim dstData As New DataSet("SetupTypes")
        Dim datData As DataTable = dstData.Tables.Add("Data")
        Dim datRow As DataRow

        datData.Columns.Add("ID", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
        datData.Columns.Add("UseThis", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
        datData.Columns.Add("MinCapacity", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
        datData.Columns.Add("Capacity", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

        ' Commits pending edits on the table shared with the grid before its rows are read.
        dvwSetupTypes.Table.AcceptChanges()

        For Each dvwRow As DataRowView In dvwSetupTypes
            datRow = datData.NewRow
            datRow("ID") = dvwRow("SetupTypeID")
            datRow("UseThis") = dvwRow("In Use")
            datRow("MinCapacity") = dvwRow("Min Capacity")
            datRow("Capacity") = dvwRow("Max Capacity")
            datData.Rows.Add(datRow)
        Next

        Return dstData.GetXml()

    End Function

    ''' <summary>
    ''' Serialises every UDF row as UDFTypeID/ActualValue attributes; rows that were cleared go out
    ''' with an empty ActualValue.
    ''' </summary>
    Private Function GetUDFs() As String

        Dim dstData As New DataSet("UDFs")
        Dim dtbData As DataTable = dstData.Tables.Add("Data")
        Dim drwRow As DataRow

        dtbData.Columns.Add("UDFTypeID", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
        dtbData.Columns.Add("ActualValue", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

        dvwUDFs.Table.AcceptChanges()

        For Each dvwRow As DataRowView In dvwUDFs
            drwRow = dtbData.NewRow
            drwRow("UDFTypeID") = dvwRow("UDFTypeID")
            drwRow("ActualValue") = dvwRow("ActualValue")
            dtbData.Rows.Add(drwRow)
        Next

        Return dstData.GetXml()

    End Function

    ''' <summary>
    ''' Emits the IDs of the rooms ticked in the picker as &lt;Rooms&gt;&lt;Data
    ''' ID="..."/&gt;&lt;/Rooms&gt;.
    ''' </summary>
    Private Function GetRooms() As String

        Dim dvwRooms As DataView = rpRooms.Rooms
        Dim dstData As New DataSet("Rooms")
        Dim datData As DataTable = dstData.Tables.Add("Data")
        Dim datRow As DataRow

        datData.Columns.Add("ID", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

        ' Filters the picker's own view to selected rows; the filter is left in place after the
        ' XML is built.
        dvwRooms.RowFilter = "Selected <> 0"

        For Each dvwRow As DataRowView In dvwRooms
            datRow = datData.NewRow
            datRow("ID") = dvwRow("ID")
            datData.Rows.Add(datRow)
        Next

        Return dstData.GetXml()

    End Function

    ''' <summary>
    ''' Convenience overload for the row holding the current cell, used after the In Use checkbox
    ''' changes.
    ''' </summary>
    Private Sub SetReadOnlySetupCells()

        SetReadOnlySetupCells(dgvSetupTypes.CurrentCell.RowIndex)

    End Sub

    Private Sub SetReadOnlySetupCells(ByVal intRowIndex As Integer)

        Try

            ' In Use decides editability: ticked rows get both capacity cells enabled, unticked
            ' rows get both disabled through the grid's EnableCell/DisableCell.
            If CBool(dgvSetupTypes.Rows(intRowIndex).Cells("In Use").Value) Then

                dgvSetupTypes.EnableCell(dgvSetupTypes.Rows(intRowIndex).Cells("Min Capacity"))
                dgvSetupTypes.EnableCell(dgvSetupTypes.Rows(intRowIndex).Cells("Max Capacity"))

            Else

                dgvSetupTypes.DisableCell(dgvSetupTypes.Rows(intRowIndex).Cells("Min Capacity"))
                dgvSetupTypes.DisableCell(dgvSetupTypes.Rows(intRowIndex).Cells("Max Capacity"))

            End If

        Catch ex As Exception

            Call ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Opens the feature-resource picker for the given feature. If the user confirms, it returns
    ''' the chosen resource ID and keeps it as the starting category for the next call; if the user
    ''' cancels, it returns 0.
    ''' </summary>
    Public Function GetResourceID(ByVal strFeature As String) As Int32

        Try

            Dim intCategoryID As Int32

            ' A previous pick is loaded only to find its category; on the first call intCategoryID
            ' stays 0.
            If intFeatureResourceID <> 0 Then

                Dim resTemp As Resource = New Resource()

                resTemp.Load(intFeatureResourceID)
                intCategoryID = resTemp.CategoryID

            End If

            Dim frmPicker As New frmFeatureResourcePicker(strFeature, -1, intCategoryID)

            If frmPicker.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                intFeatureResourceID = frmPicker.ResourceID

                GetResourceID = intFeatureResourceID

            Else

                GetResourceID = 0

            End If

            frmPicker.Dispose()
            frmPicker = Nothing

        Catch ex As Exception

            Call ErrorHandler(ex)

        End Try

    End Function

    ''' <summary>
    ''' Loads the resource by id and returns its description; it returns an empty string if loading
    ''' throws, after ErrorHandler has reported the error.
    ''' </summary>
    Public Function GetResourceDescription(ByVal intResourceID As Int32) As String

        Dim strDescription As String = String.Empty

        Try

            Dim resTemp As Resource = New Resource()

            resTemp.Load(intResourceID)
            strDescription = resTemp.Description

        Catch ex As Exception

            Call ErrorHandler(ex)

        End Try

        Return strDescription

    End Function

    Private Sub SetUDFValue()

        Try

            ' An edit needs a highlighted row; throwing routes the message through ErrorHandler,
            ' with the form's own exception marker.
            If dgvUDFs.RowSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)

            Dim dgrRow As DataGridViewRow = dgvUDFs.RowSelected

            Dim frmTemp As New Common.BaseObjects.frmSetUDFValue(dgrRow.Cells("UDFTypeID").Value, _
                                CStr(dgrRow.Cells("Description").Value), _
                                dgrRow.Cells("FieldType").Value, _
                                dgrRow.Cells("ActualValue").Value, _
                                dgrRow.Cells("Multiline").Value)

            ' Row changes are made only on OK; a cancelled dialog leaves the row untouched.
            If frmTemp.ShowDialog(MdiParent) = DialogResult.OK Then

                dgrRow.Cells("Edited").Value = 1

                ' ActualValue holds the raw value that gets saved, and Value holds the displayed
                ' text. Dates are formatted with the user's short-date-plus-day format, and
                ' dropdowns show the item's description.
                Select Case CType(dgrRow.Cells("FieldType").Value, CommonEnums.UDFFieldType)
                    Case CommonEnums.UDFFieldType.DateTime
                        If frmTemp.UDFValue <> Nothing Then
                            dgrRow.Cells("ActualValue").Value = frmTemp.UDFValue
                            dgrRow.Cells("Value").Value = Format(frmTemp.UDFValue, Variables.TELLERAUser.FormatDateShortPlusDay)
                        Else
                            dgrRow.Cells("ActualValue").Value = String.Empty
                            dgrRow.Cells("Value").Value = String.Empty
                        End If

                    Case CommonEnums.UDFFieldType.Dropdown
                        ' The dialog returns -9999 when no dropdown item was picked, and the row
                        ' is then cleared instead of storing that number.
                        If frmTemp.UDFValue <> -9999 Then
                            dgrRow.Cells("ActualValue").Value = frmTemp.UDFValue
                            dgrRow.Cells("Value").Value = frmTemp.ItemDescription
                        Else
                            dgrRow.Cells("ActualValue").Value = String.Empty
                            dgrRow.Cells("Value").Value = String.Empty
                        End If

                    Case CommonEnums.UDFFieldType.Text, CommonEnums.UDFFieldType.Numeric

                        dgrRow.Cells("ActualValue").Value = frmTemp.UDFValue
                        dgrRow.Cells("Value").Value = frmTemp.UDFValue

                    Case Else
                        ' do nothing

                End Select

                ' Commits the edit at once, so the shared table holds the new value when GetUDFs
                ' reads it later.
                dvwUDFs.Table.AcceptChanges()

            End If

        Catch ex As Exception

            Call ErrorHandler(ex)

        End Try

    End Sub

    Private Sub ClearUDFValue()

        Try

            If dgvUDFs.RowSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)

            ' Clearing marks the row edited and blanks both the stored and the shown value; an
            ' empty ActualValue is sent on save.
            With dgvUDFs.RowSelected

                .Cells("Edited").Value = 1
                .Cells("ActualValue").Value = String.Empty
                .Cells("Value").Value = String.Empty

            End With

            dvwUDFs.Table.AcceptChanges()

        Catch ex As Exception

            Call ErrorHandler(ex)

        End Try

    End Sub

    Private Sub UpdateDefaultSetupTypeList()

        Try

            ' The local name hides the field. ToTable copies the rows, so the "(none)" row added
            ' below goes into the copy and never appears in the setup-type grid or in the saved
            ' list.
            Dim dvwSetupTypes As DataView = Me.dvwSetupTypes.ToTable.DefaultView

            ' Only setup types ticked In Use can be chosen as the default.
            dvwSetupTypes.RowFilter = "[In Use] = 1"

            Dim drwTemp As DataRow
            drwTemp = dvwSetupTypes.Table.NewRow()
            drwTemp.Item("Description") = "(none)"
            ' "(none)" is marked In Use so it passes the filter above; it has SetupTypeID 0 and
            ' sorts among the other rows by Description.
            drwTemp.Item("In Use") = True
            drwTemp.Item("SetupTypeID") = 0
            dvwSetupTypes.Table.Rows.Add(drwTemp)
            dvwSetupTypes.Sort = "Description"

            ' Rebinding replaces the combo's list every time the grid changes, then EnableNext
            ' checks whether a default is still selected.
            cboDefaultSetupType.DataSource = dvwSetupTypes

            EnableNext()

        Catch ex As Exception

            Call ErrorHandler(ex)

        End Try

    End Sub

#End Region

End Class
