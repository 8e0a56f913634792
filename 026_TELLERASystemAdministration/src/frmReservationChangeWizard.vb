' Drives a three-page wizard that moves reservations in bulk from one value of a chosen property
' to another: event coordinator, salesperson, event type, calendar style, source, sales category,
' or a web user together with a web template. The Properties page picks the property and,
' optionally, an effective date. The OldValue page loads the current values and their reservation
' counts through tellera_ADM_ChangeReservationWizard in Retrieve mode. The NewValue page loads
' replacement candidates, and Finish calls the same procedure in Reassign mode. intPage records
' which panel is showing; NextPage and PreviousPage swap panel visibility and move it; EnableNext
' runs again after each input change to gate the Next/Finish button.
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects
Imports System.Data.SqlClient
Imports TELLERA.Common.Constants
Imports TELLERA.Common
Imports TELLERA.Common.DataAccess
Imports TELLERA.Reservations
Imports TELLERA.Common.LocalData

Public Class frmReservationChangeWizard
    Inherits GenericForm

#Region " Declarations "

#Region " Enumerations "

    ''' <summary>
    ''' NextPage and PreviousPage move through these values with intPage += 1 and -= 1, so the
    ''' numeric order must follow the panel order.
    ''' </summary>
    Private Enum Page As Integer 'Enum to define which page of wizard is displayed in pnlWizardPage
        Properties = 0
        OldValue = 1
        NewValue = 2
    End Enum

    Private Enum PropertyType
        EventCoordinator = 0
        Salesperson = 1
        WebUser = 2
        EventType = 3
        CalendarStyle = 4
        Source = 5
        SalesCategory = 6
    End Enum

#End Region

#Region " Class Level Variables "

    ''' <summary>
    ''' Starts at its default of 0, which is Page.Properties, matching the panel shown first.
    ''' </summary>
    Private intPage As Page
    ''' <summary>
    ''' Reservation count for the selected old value, set by OldValueSelected. It is shown in
    ''' lblOldCount and repeated in the final success message.
    ''' </summary>
    Private intRecordCount As Integer
    ''' <summary>
    ''' Web user ID picked for the old value. A value of 0 means no user has been picked yet, and
    ''' EnableNext and NextPage block progress while it is 0.
    ''' </summary>
    Private intOldValue As Integer
    ''' <summary>
    ''' Web user ID picked as the replacement. It is 0 either before a pick or after Set To None;
    ''' blnSetToNone tells those two cases apart.
    ''' </summary>
    Private intNewValue As Integer
    Private intReservationCount As Integer
    ''' <summary>
    ''' True after Set To None is clicked and false again once a real new web user is picked. It
    ''' lets a new value of 0 pass validation.
    ''' </summary>
    Private blnSetToNone As Boolean

#End Region

#End Region

#Region " Private Sub - Form Events "

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.Close()

    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

        NextPage()

    End Sub

    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click

        PreviousPage()

    End Sub

    ''' <summary>
    ''' Binds the property list and runs EnableNext once, so Next starts disabled until a property
    ''' is committed.
    ''' </summary>
    Private Sub frmReservationChangeWizard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Me.Text = "Change Reservation Wizard"

            'Populate the properties combo
            cboProperty.DataSource = Properties()
            cboProperty.DisplayMember = "Description"
            cboProperty.ValueMember = "ID"
            calEffectiveDate.DateFormat = TELLERAUser.FormatDateShort
            EnableNext()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Both a committed pick and a validated value run OldValueSelected, so the count label always
    ''' matches the old value.
    ''' </summary>
    Private Sub cboOldValue_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboOldValue.SelectionChangeCommitted, cboOldValue.SelectedValueValidated

        OldValueSelected()

    End Sub

    ''' <summary>
    ''' True asks the picker for the old value: users that have reservations.
    ''' </summary>
    Private Sub btnSearchOldValue_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchOldValue.Click

        GetWebUser(True)

    End Sub

    ''' <summary>
    ''' False asks the picker for the replacement: active users only.
    ''' </summary>
    Private Sub btnSearchNewValue_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchNewValue.Click

        GetWebUser(False)

    End Sub

    ''' <summary>
    ''' Property and new-value combos share this handler. Their changes only need the Next button
    ''' re-evaluated.
    ''' </summary>
    Private Sub cboProperty_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProperty.SelectedValueValidated, cboProperty.SelectionChangeCommitted, cboNewValue.SelectedValueValidated, cboNewValue.SelectionChangeCommitted

        EnableNext()

    End Sub

    Private Sub rdoChangeAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoChangeAll.CheckedChanged, rdoEffectiveDate.CheckedChanged
        Try
            If rdoChangeAll.Checked Then
                calEffectiveDate.DateSelected = Nothing
                calEffectiveDate.Enabled = False
            Else
                calEffectiveDate.Enabled = True
            End If
            EnableNext()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub calEffectiveDate_DateValidated() Handles calEffectiveDate.DateValidated

        EnableNext()

    End Sub

    ''' <summary>
    ''' Marks the replacement as no web user. intNewValue becomes 0 and the template list is
    ''' reloaded for ID 0, then fixed to 0 and disabled so the template check in NextPage still
    ''' finds a selection.
    ''' </summary>
    Private Sub btnSetToNone_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSetToNone.Click
        Try
            Me.blnSetToNone = True
            Me.intNewValue = 0
            txtNewValue.Text = "(none)"
            cboNewWebTemplate.DataSource = List.WebTemplates(True, intNewValue, Nothing, 0)
            cboNewWebTemplate.SelectedValue = 0
            cboNewWebTemplate.Enabled = False
            EnableNext()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' A different old template changes the web-user count query, so the count is recalculated.
    ''' </summary>
    Private Sub cboOldWebTemplate_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboOldWebTemplate.SelectionChangeCommitted, cboOldWebTemplate.SelectedValueValidated

        OldValueSelected()
    End Sub

#End Region

#Region " Private Sub - Other Routines "

    ''' <summary>
    ''' Checks the visible panel in this order: old value, properties, new value. Example: on the
    ''' Properties page with Effective Date checked, a property chosen but no date, Next stays
    ''' disabled.
    ''' </summary>
    Private Sub EnableNext()
        Try
            ' txtOldValue being visible means the web-user mode that NextPage set up, so the
            ' stored ID is tested instead of the combo.
            If pnlOldValue.Visible Then
                If txtOldValue.Visible Then
                    btnNext.Enabled = (intOldValue <> 0)
                Else
                    ' A CheckValueSelected result equal to EMSIDNothing means the combo has no
                    ' selection.
                    btnNext.Enabled = (Not cboOldValue.CheckValueSelected = Constants.EMSIDNothing)
                End If
            ElseIf pnlProperties.Visible Then
                If rdoChangeAll.Checked Then
                    btnNext.Enabled = (Not cboProperty.CheckValueSelected = Constants.EMSIDNothing)
                Else
                    btnNext.Enabled = ((Not cboProperty.CheckValueSelected = Constants.EMSIDNothing) AndAlso calEffectiveDate.DateSelected <> Nothing)
                End If
                ' Back on the first page, any count left over from an earlier visit is cleared.
                lblOldCount.Text = String.Empty
            ElseIf pnlNewValue.Visible Then
                If txtNewValue.Visible Then
                    ' Set To None makes 0 acceptable here.
                    btnNext.Enabled = (intNewValue <> 0 OrElse blnSetToNone)
                Else
                    btnNext.Enabled = (Not cboNewValue.CheckValueSelected = Constants.EMSIDNothing)
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the web user picker in one of two modes. For the old value it lists only users with
    ''' reservations; for the new value, only active users. Both modes limit the list to users with
    ''' web security templates. On OK it stores the name, ID and that user's template list; on
    ''' cancel nothing changes, but Next is still re-evaluated.
    ''' </summary>
    Private Sub GetWebUser(ByVal blnOldValue As Boolean)

        Try
            Dim frmPicker As New frmWebUserPicker 'Form that will be used to enter search criteria and display results.
            frmPicker.ReservationsOnly = blnOldValue
            frmPicker.ActiveOnly = Not blnOldValue
            frmPicker.WebSecurityTemplatesOnly = True
            If frmPicker.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Set To None may have disabled this combo, so it is enabled again whenever a user
                ' is picked.
                cboNewWebTemplate.Enabled = True
                If blnOldValue Then
                    txtOldValue.Text = frmPicker.WebUser
                    intOldValue = frmPicker.WebUserID
                    intReservationCount = frmPicker.ReservationCount
                    cboOldWebTemplate.DataSource = List.WebTemplates(True, intOldValue, Nothing, 0)
                    ' The old template combo has just been rebound, so the reservation count is
                    ' refreshed for the new user.
                    OldValueSelected()
                Else
                    txtNewValue.Text = frmPicker.WebUser
                    intNewValue = frmPicker.WebUserID
                    cboNewWebTemplate.DataSource = List.WebTemplates(True, intNewValue, Nothing, 0)
                    ' Picking a real user cancels an earlier Set To None.
                    blnSetToNone = False
                End If
            End If

            ' ShowDialog does not dispose the form, so it is disposed here.
            frmPicker.Dispose()
            frmPicker = Nothing

            EnableNext()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Fills lblOldCount with the number of reservations that use the old value. For combo
    ''' properties the count is read from the ReservationCount column of the selected row, which
    ''' OldValues supplied. For web users it is queried by user, template and optional effective
    ''' date; if no row comes back the count is 0.
    ''' </summary>
    Private Sub OldValueSelected()
        Try
            ' cboOldValue is hidden and empty for web users, so that case must not clear the label
            ' and stop here.
            If cboOldValue.CheckValueSelected = Constants.EMSIDNothing AndAlso CInt(cboProperty.SelectedValue) <> PropertyType.WebUser Then
                lblOldCount.Text = String.Empty
            Else
                Dim drv As DataRowView = Nothing

                Select Case CType(cboProperty.SelectedValue, PropertyType)
                    Case PropertyType.EventCoordinator, PropertyType.Salesperson, PropertyType.EventType, PropertyType.CalendarStyle, PropertyType.Source, PropertyType.SalesCategory
                        drv = DirectCast(cboOldValue.SelectedItem, DataRowView)
                        intRecordCount = CInt(drv("ReservationCount"))
                        ' The template panel is hidden for these properties, so the label takes
                        ' its place.
                        lblOldCount.Top = pnlOldWebTemplate.Top
                    Case PropertyType.WebUser
                        Dim dacData As New DataAccessComponent
                        Dim prmCollection As SqlParameterCollection = dacData.ParameterCollection
                        prmCollection.Add("@WebUserID", SqlDbType.Int).Value = intOldValue
                        prmCollection.Add("@WebTemplateID", SqlDbType.Int).Value = cboOldWebTemplate.CheckValueSelected
                        If rdoEffectiveDate.Checked AndAlso calEffectiveDate.DateSelected <> Nothing Then
                            prmCollection.Add("@EffectiveDate", SqlDbType.DateTime).Value = calEffectiveDate.DateSelected
                        End If
                        Dim dvData As DataView = dacData.Retrieve("tellera_COM_WebUserReservationCount", prmCollection)

                        If (dvData.Count > 0) Then
                            drv = dvData.Item(0)
                        End If

                        If Not drv Is Nothing Then
                            intRecordCount = CInt(drv("ReservationCount"))
                        Else
                            intRecordCount = 0
                        End If
                        ' For web users the label sits 4 pixels below the visible template panel.
                        lblOldCount.Top = pnlOldWebTemplate.Top + pnlOldWebTemplate.Height + 4
                End Select

                ' Example: a count of 1 gives "is used by 1 Reservation."; 0 or 3 use the plural
                ' wording.
                If intRecordCount = 1 Then
                    lblOldCount.Text = String.Concat("This ", cboProperty.Text, " is used by 1 Reservation.")
                Else
                    lblOldCount.Text = String.Concat("This ", cboProperty.Text, " is used by ", intRecordCount, " Reservations.")
                End If
            End If

            EnableNext()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the current page, then sets up the next one and falls through to intPage += 1. On the
    ''' NewValue page it runs ReassignValues and exits without moving. Each failed check throws a
    ''' TELLERAException; the Catch passes it to ErrorHandler, and the page stays where it is.
    ''' </summary>
    Private Sub NextPage()
        Try
            Dim strLabel As String = String.Empty
            Select Case intPage
                Case Page.Properties
                    ' CheckValueSelected is compared against the EMSIDNothing sentinel, as in
                    ' EnableNext.
                    If cboProperty.CheckValueSelected = Constants.EMSIDNothing Then
                        SelectControl(cboProperty)
                        Throw New Exception("Property is required.", TELLERAException)
                    End If

                    Me.Text = "Change Reservation Wizard"
                    pnlOldValue.Visible = True
                    pnlProperties.Visible = False
                    pnlNewValue.Visible = False
                    ' Old values are loaded here, not on Load, because the query depends on the
                    ' property and effective date chosen on the first page.
                    cboOldValue.DataSource = OldValues(CType(cboProperty.SelectedValue, PropertyType))
                    cboOldValue.DisplayMember = "Description"
                    cboOldValue.ValueMember = "ID"
                    ' Clearing the selection makes the user choose an old value, so Next stays
                    ' disabled until they do.
                    cboOldValue.SelectNothing()

                    Select Case CType(cboProperty.SelectedValue, PropertyType)
                        Case PropertyType.EventCoordinator
                            strLabel = "Select an "
                        Case Else
                            strLabel = "Select a "
                    End Select
                    strLabel = strLabel & cboProperty.Text & " to change:"
                    lblOldValue.Text = strLabel

                    ' The visibility set here is what EnableNext and OldValueSelected later test
                    ' to choose between combo mode and web-user mode.
                    Select Case CType(cboProperty.SelectedValue, PropertyType)
                        Case PropertyType.EventCoordinator, PropertyType.Salesperson, PropertyType.EventType, PropertyType.CalendarStyle, PropertyType.Source, PropertyType.SalesCategory
                            cboOldValue.Visible = True
                            cboNewValue.Visible = True
                            txtOldValue.Visible = False
                            btnSearchOldValue.Visible = False
                            txtNewValue.Visible = False
                            btnSearchNewValue.Visible = False
                            btnSetToNone.Visible = False
                            pnlOldWebTemplate.Visible = False
                            pnlNewWebTemplate.Visible = False
                        Case PropertyType.WebUser
                            cboOldValue.Visible = False
                            cboNewValue.Visible = False
                            txtOldValue.Visible = True
                            btnSearchOldValue.Visible = True
                            txtNewValue.Visible = True
                            btnSearchNewValue.Visible = True
                            btnSetToNone.Visible = True
                            pnlOldWebTemplate.Visible = True
                            pnlNewWebTemplate.Visible = True
                    End Select
                Case Page.OldValue
                    Select Case CType(cboProperty.SelectedValue, PropertyType)
                        Case PropertyType.EventCoordinator, PropertyType.Salesperson, PropertyType.EventType, PropertyType.CalendarStyle, PropertyType.Source, PropertyType.SalesCategory
                            If cboOldValue.CheckValueSelected = Constants.EMSIDNothing Then
                                SelectControl(cboOldValue)
                                Throw New Exception("Value is required.", TELLERAException)
                            End If
                        Case PropertyType.WebUser
                            ' The picker is the only way to set intOldValue, so focus goes to its
                            ' search button.
                            If intOldValue = 0 Then
                                SelectControl(btnSearchOldValue)
                                Throw New Exception("Value is required.", TELLERAException)
                            End If
                            If cboOldWebTemplate.CheckValueSelected = Constants.EMSIDNothing Then
                                cboOldWebTemplate.Focus()
                                Throw New Exception("Web Template is required.", TELLERAException)
                            End If
                    End Select

                    Me.Text = "Change Reservation Wizard"
                    pnlProperties.Visible = False
                    pnlNewValue.Visible = True
                    pnlOldValue.Visible = False
                    ' Default article; the event coordinator case below switches it to "an".
                    strLabel = "Select a "

                    Select Case CType(cboProperty.SelectedValue, PropertyType)
                        Case PropertyType.EventCoordinator
                            strLabel = "Select an "
                            ' The coordinator and salesperson lists are given the old value's ID,
                            ' unlike the other list calls.
                            cboNewValue.DataSource = List.EventCoordinators(CInt(cboOldValue.SelectedValue))
                        Case PropertyType.Salesperson
                            cboNewValue.DataSource = List.SalesPersons(CInt(cboOldValue.SelectedValue))
                        Case PropertyType.EventType
                            cboNewValue.DataSource = List.EventTypes(True)
                        Case PropertyType.CalendarStyle
                            cboNewValue.DataSource = List.CalendarStyles()
                        Case PropertyType.Source
                            cboNewValue.DataSource = List.ReservationSources(True)
                        Case PropertyType.SalesCategory
                            cboNewValue.DataSource = List.SalesCategories(True)
                    End Select

                    ' For web users cboNewValue is hidden and not rebound, so its display and
                    ' value members are left alone.
                    If Not cboProperty.SelectedValue = PropertyType.WebUser Then
                        cboNewValue.DisplayMember = "Description"
                        cboNewValue.ValueMember = "ID"
                    End If

                    cboNewValue.SelectNothing()

                    ' The next click submits the change; PreviousPage puts the Next label back.
                    btnNext.Text = "&Finish"
                    Select Case CType(cboProperty.SelectedValue, PropertyType)
                        Case PropertyType.EventCoordinator, PropertyType.Salesperson, PropertyType.EventType, PropertyType.CalendarStyle, PropertyType.Source, PropertyType.SalesCategory
                            strLabel = String.Concat(strLabel, cboProperty.Text, " to replace all instances of '", cboOldValue.Text, "':")
                        Case PropertyType.WebUser
                            strLabel = String.Concat(strLabel, cboProperty.Text, " to replace all instances of '", txtOldValue.Text, "':")
                    End Select
                    lblNewValue.Text = strLabel
                Case Page.NewValue
                    Select Case CType(cboProperty.SelectedValue, PropertyType)
                        Case PropertyType.EventCoordinator, PropertyType.Salesperson, PropertyType.EventType, PropertyType.CalendarStyle, PropertyType.Source, PropertyType.SalesCategory
                            If cboNewValue.CheckValueSelected = Constants.EMSIDNothing Then
                                SelectControl(cboNewValue)
                                Throw New Exception("Value is required.", TELLERAException)
                            End If
                        Case PropertyType.WebUser
                            ' Zero passes only when Set To None was chosen.
                            If intNewValue = 0 AndAlso Not blnSetToNone Then
                                SelectControl(btnSearchNewValue)
                                Throw New Exception("Value is required.", TELLERAException)
                            End If
                            If cboNewWebTemplate.CheckValueSelected = Constants.EMSIDNothing Then
                                cboNewWebTemplate.Focus()
                                Throw New Exception("Web Template is required.", TELLERAException)
                            End If
                    End Select
                    ' On success ReassignValues closes the form. Exit Sub skips the page
                    ' increment, so a failed save leaves the wizard on this page.
                    ReassignValues()
                    Exit Sub
            End Select

            ' Reached only from the first two pages. Previous becomes available once the wizard
            ' leaves the first page.
            intPage += 1
            btnPrevious.Visible = True
            EnableNext()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only shows the earlier panel again. Selections are kept; old values are reloaded only when
    ''' Next is pressed again from the first page.
    ''' </summary>
    Private Sub PreviousPage()
        Try
            Select Case intPage
                Case Page.OldValue
                    Me.Text = "Change Reservation Wizard"
                    pnlProperties.Visible = True
                    pnlOldValue.Visible = False
                    pnlNewValue.Visible = False
                    btnNext.Focus()
                    ' The first page has nothing before it, so Previous is hidden again.
                    btnPrevious.Visible = False
                Case Page.NewValue
                    Me.Text = "Change Reservation Wizard"
                    pnlProperties.Visible = False
                    pnlOldValue.Visible = True
                    pnlNewValue.Visible = False
                    ' Undoes the Finish label set when the NewValue page was entered.
                    btnNext.Text = "&Next >"
            End Select
            intPage -= 1
            EnableNext()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sends the reassignment to tellera_ADM_ChangeReservationWizard in Reassign mode. Combo
    ''' properties pass the selected IDs; web users pass user IDs and both template IDs. It reads a
    ''' Success column from the first result row. If there is no row the code stays 0 and is treated
    ''' as a failure, reported as a conflicting edit.
    ''' </summary>
    Private Sub ReassignValues()
        Dim dacData As DataAccessComponent
        Dim prmCollection As SqlParameterCollection

        Try
            dacData = New DataAccessComponent
            prmCollection = dacData.ParameterCollection

            prmCollection.Add("@EditType", SqlDbType.Int).Value = EditType.Reassign
            prmCollection.Add("@PropertyType", SqlDbType.Int).Value = cboProperty.SelectedValue
            Select Case CType(cboProperty.SelectedValue, PropertyType)
                Case PropertyType.EventCoordinator, PropertyType.Salesperson, PropertyType.EventType, PropertyType.CalendarStyle, PropertyType.Source, PropertyType.SalesCategory
                    prmCollection.Add("@OldPropertyID", SqlDbType.Int).Value = cboOldValue.SelectedValue
                    prmCollection.Add("@NewPropertyID", SqlDbType.Int).Value = cboNewValue.SelectedValue
                Case PropertyType.WebUser
                    prmCollection.Add("@OldPropertyID", SqlDbType.Int).Value = intOldValue
                    prmCollection.Add("@NewPropertyID", SqlDbType.Int).Value = intNewValue
                    prmCollection.Add("@OldWebTemplateID", SqlDbType.Int).Value = cboOldWebTemplate.SelectedValue
                    prmCollection.Add("@NewWebTemplateID", SqlDbType.Int).Value = cboNewWebTemplate.SelectedValue
            End Select
            prmCollection.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
            ' Same rule as the other queries: the date is sent only when Effective Date is chosen
            ' and filled in.
            If rdoEffectiveDate.Checked AndAlso calEffectiveDate.DateSelected <> Nothing Then
                prmCollection.Add("@EffectiveDate", SqlDbType.DateTime).Value = calEffectiveDate.DateSelected
            End If

            ' The Catch also restores the default cursor, so a failed call does not leave the wait
            ' cursor showing.
            Me.Cursor = Cursors.WaitCursor
            Dim dtrData As DataTableReader = dacData.ExecuteReader("tellera_ADM_ChangeReservationWizard", prmCollection)

            Dim intSuccessCode As Integer
            If dtrData.Read Then
                intSuccessCode = CInt(dtrData.Item("Success"))
            End If

            dtrData.Close()

            dacData.Dispose()
            dacData = Nothing
            prmCollection = Nothing
            dtrData = Nothing

            Me.Cursor = Cursors.Default

            If intSuccessCode > 0 Then
                Dim strOldProperty As String = String.Empty
                Dim strNewProperty As String = String.Empty
                Select Case CType(cboProperty.SelectedValue, PropertyType)
                    Case PropertyType.EventCoordinator, PropertyType.Salesperson, PropertyType.EventType, PropertyType.CalendarStyle, PropertyType.Source, PropertyType.SalesCategory
                        strOldProperty = cboOldValue.Text
                        strNewProperty = cboNewValue.Text
                    Case PropertyType.WebUser
                        strOldProperty = txtOldValue.Text
                        strNewProperty = txtNewValue.Text
                End Select
                ' The reservation count shown comes from OldValueSelected, not from the
                ' procedure's result.
                MessageBox.Show(String.Concat("The ", cboProperty.Text, " '", strOldProperty, "' was changed to '", strNewProperty, "'" & vbCrLf & vbCrLf, intRecordCount, " Reservations were affected."), "Property Changed", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            Else
                Throw New Exception("Changes could not be saved. Another user has made changes to this record.", TELLERAException)
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the old-value choices for a property through the procedure's Retrieve mode, narrowed
    ''' by the effective date when one is set. Each row carries Description, ID and
    ''' ReservationCount, which OldValueSelected reads. On an error it reports through ErrorHandler
    ''' and returns Nothing.
    ''' </summary>
    Private Function OldValues(ByVal intType As PropertyType) As DataView
        Try
            Dim dacData As New DataAccessComponent
            Dim prmCollection As SqlParameterCollection = dacData.ParameterCollection
            prmCollection.Add("@EditType", SqlDbType.Int).Value = EditType.Retrieve
            prmCollection.Add("@PropertyType", SqlDbType.Int).Value = intType
            If intType = PropertyType.WebUser Then
                ' The template selection is sent only for web users.
                prmCollection.Add("@OldWebTemplateID", SqlDbType.Int).Value = cboOldWebTemplate.CheckValueSelected
            End If
            If rdoEffectiveDate.Checked AndAlso calEffectiveDate.DateSelected <> Nothing Then
                prmCollection.Add("@EffectiveDate", SqlDbType.DateTime).Value = calEffectiveDate.DateSelected
            End If
            Dim dvData As DataView = dacData.Retrieve("tellera_ADM_ChangeReservationWizard", "Description", prmCollection)

            ' The returned DataView stays usable after the data component is disposed.
            dacData.Dispose()
            prmCollection = Nothing

            Return dvData
        Catch ex As Exception
            ErrorHandler(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Builds an in-memory table of the properties the user can change. The coordinator,
    ''' salesperson and sales-category labels come from settings. Each ID is a PropertyType value,
    ''' which the rest of the form casts back.
    ''' </summary>
    Private Function Properties() As DataView
        Dim dtTable As New DataTable("Data")
        Dim drRow As DataRow
        Dim dvView As New DataView
        Try
            dtTable.Columns.Add("Description", Type.GetType("System.String"))
            dtTable.Columns.Add("ID", Type.GetType("System.Int32"))

            drRow = dtTable.NewRow
            drRow("Description") = TELLERASettings.EventCoordinatorTitle
            drRow("ID") = PropertyType.EventCoordinator

            dtTable.Rows.Add(drRow)

            drRow = dtTable.NewRow
            drRow("Description") = TELLERASettings.SalespersonTitle
            drRow("ID") = PropertyType.Salesperson

            dtTable.Rows.Add(drRow)

            drRow = dtTable.NewRow
            drRow("Description") = "Event Type"
            drRow("ID") = PropertyType.EventType

            dtTable.Rows.Add(drRow)

            drRow = dtTable.NewRow
            drRow("Description") = "Calendar Style"
            drRow("ID") = PropertyType.CalendarStyle

            dtTable.Rows.Add(drRow)

            drRow = dtTable.NewRow
            drRow("Description") = "Source"
            drRow("ID") = PropertyType.Source

            dtTable.Rows.Add(drRow)

            drRow = dtTable.NewRow
            drRow("Description") = TELLERASettings.SalesCategoryTitleSingular
            drRow("ID") = PropertyType.SalesCategory

            dtTable.Rows.Add(drRow)

            ' Web users can be offered only when the web booking module key is present and the
            ' active web users setting is on.
            If TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.WebBookingModule) AndAlso TELLERASettings.ActiveWebUsers Then
                drRow = dtTable.NewRow
                drRow("Description") = "Everyday User"
                drRow("ID") = PropertyType.WebUser

                dtTable.Rows.Add(drRow)
            End If

            dvView.Table = dtTable
            ' Rows are added in enum order but shown alphabetically by their label.
            dvView.Sort = "Description"
            ' The bound combo cannot add or remove rows through the view.
            dvView.AllowNew = False
            dvView.AllowDelete = False

            Return dvView
        Catch ex As Exception
            ErrorHandler(ex)
            Return Nothing
        Finally
            'Clean up the data table.
            dtTable = Nothing 'Clear the DataTable variable.
            ' Clearing local variables in Finally does not affect the view already handed back by
            ' Return.
            dvView = Nothing
            drRow = Nothing
        End Try
    End Function

#End Region

End Class
