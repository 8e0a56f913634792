Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Globals.Variables

''' -----------------------------------------------------------------------------
''' <summary>
''' Form to change a property for all groups in a Group Change Wizard
''' </summary>
''' -----------------------------------------------------------------------------
Public Class frmGroupChangeWizard
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'Used to determine what Property is to be changed
    Private Enum PropertyType
        Account = 0
        EventCoordinator = 1
        PaymentType = 2
        RatePlan = 3
        SalesCategory = 4
        Salesperson = 5
        GroupType = 6
    End Enum

    'Used to determine what panel is displayed
    Private Enum Page
        ''' <summary>
        ''' NextPage and PreviousPage step through the pages by adding or subtracting 1, so these
        ''' values must stay consecutive and in wizard order.
        ''' </summary>
        Properties = 0
        OldValue = 1
        NewValue = 2
    End Enum

    'Used to store which page is displayed on the form
    Private intPage As Page

    'Used to store the number of records that use the property to be changed
    Private intRecordCount As Integer

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Set the list of properties
        cboProperty.DataSource = Properties()
        ' DisplayMember and ValueMember must name the columns built in Properties.
        cboProperty.DisplayMember = "Description"
        cboProperty.ValueMember = "ID"
    End Sub

#Region "Form Methods"

    ''Used to leave the Wizard without changing anything    
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''Used to move forward through the Wizard
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        NextPage()
    End Sub

    ''Used to move back through the Wizard
    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        PreviousPage()
    End Sub

    ''Initializes the Wizard form
    Private Sub frmGroupChangeWizard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The title uses the configured singular group name, and NextPage and PreviousPage set it
        ' the same way.
        Try
            'Set the Title form the TELLERA Settings
            Me.Text = "Change " & TELLERASettings.GroupTitleSingular & " Wizard"

        Catch ex As Exception
            ErrorHandler(ex)

        End Try
    End Sub

    ''Updates the changed property when it is selected
    Private Sub cboOldValue_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboOldValue.SelectionChangeCommitted, cboOldValue.SelectedValueValidated
        ' The validated event is handled as well, so a value the combo validates updates the count
        ' the same way a committed selection does.
        OldValueSelected()
    End Sub

    ''Enables the Next button when a property is selected
    Private Sub cboProperty_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProperty.SelectionChangeCommitted, cboProperty.SelectedValueValidated, cboNewValue.SelectionChangeCommitted, cboNewValue.SelectedValueValidated
        'Enable Next button
        EnableNext()
    End Sub

    ''Enables the Next button only when all required fields are completed
    Private Sub EnableNext()
        Try
            'Enable the Next button only when all required data has been input
            If pnlOldValue.Visible = True Then
                ' CheckValueSelected returns -9999 when nothing is chosen. The panels are checked
                ' in this order and only the visible one decides Next.
                btnNext.Enabled = Not (cboOldValue.CheckValueSelected = Constants.EMSIDNothing)
            ElseIf pnlProperties.Visible = True Then
                btnNext.Enabled = Not (cboProperty.CheckValueSelected = Constants.EMSIDNothing)
                ' The count is cleared on the first page so that a count for an earlier property
                ' is not left showing.
                lblOldCount.Text = String.Empty
            ElseIf pnlNewValue.Visible = True Then
                btnNext.Enabled = Not (cboNewValue.CheckValueSelected = Constants.EMSIDNothing)
            End If

        Catch ex As Exception
            ErrorHandler(ex)

        End Try
    End Sub

    ''Move forward in the Wizard
    Private Sub NextPage()
        Try
            Dim strDescription As String = String.Empty

            'Turn the Previous button on
            btnPrevious.Visible = True

            ' The Select tests the page being left, because intPage is only incremented after it.
            ' EnableNext then runs once the new panel is visible.
            Select Case intPage
                Case Page.Properties
                    'Change the form title
                    Me.Text = "Change " & TELLERASettings.GroupTitleSingular & " Wizard"

                    'Show the OldValue panel and hide the Properties panel
                    pnlOldValue.Visible = True
                    pnlProperties.Visible = False
                    pnlNewValue.Visible = False

                    'Set the list of old values for the property selected
                    cboOldValue.DataSource = OldValues(CType(cboProperty.SelectedValue, PropertyType))
                    cboOldValue.DisplayMember = "Description"
                    cboOldValue.ValueMember = "ID"

                    'Make nothing selected
                    cboOldValue.SelectNothing()

                    'Set the description for the property selected
                    Select Case CType(cboProperty.SelectedValue, PropertyType)
                        ' The article depends on the property type, not on the display text. A
                        ' custom coordinator title still gets "an".
                        Case PropertyType.Account, PropertyType.EventCoordinator
                            strDescription = "Select an "

                        Case Else
                            strDescription = "Select a "
                    End Select
                    strDescription &= cboProperty.Text & " to change:"
                    lblOldValue.Text = strDescription

                Case Page.OldValue
                    'Change the form title
                    Me.Text = "Change " & TELLERASettings.GroupTitleSingular & " Wizard"

                    'Show the NewValue panel and hide the OldValue panel
                    pnlProperties.Visible = False
                    pnlNewValue.Visible = True
                    pnlOldValue.Visible = False

                    'Set the list of new values for the property selected
                    Select Case CType(cboProperty.SelectedValue, PropertyType)
                        Case PropertyType.Account
                            strDescription = "Select an "
                            ' Each list call gets the chosen old value's ID. What that ID does to
                            ' the list is decided by the list method.
                            cboNewValue.DataSource = TELLERA.Common.List.Accounts(True, True, False, CType(cboOldValue.SelectedValue, Integer))

                        Case PropertyType.EventCoordinator
                            strDescription = "Select an "
                            cboNewValue.DataSource = TELLERA.Common.List.EventCoordinators(CType(cboOldValue.SelectedValue, Integer))

                        Case PropertyType.PaymentType
                            strDescription = "Select a "
                            cboNewValue.DataSource = TELLERA.Common.List.PaymentTypes(True, Constants.EMSIDNothing, CType(cboOldValue.SelectedValue, Integer))

                        Case PropertyType.RatePlan
                            strDescription = "Select a "
                            ' The first argument is the inverse of the RatePlanRequired setting,
                            ' so this list changes with that setting.
                            cboNewValue.DataSource = TELLERA.Common.List.RatePlans(Not (TELLERASettings.RatePlanRequired), Constants.EMSIDNothing, CType(cboOldValue.SelectedValue, Integer))

                        Case PropertyType.SalesCategory
                            strDescription = "Select a "
                            cboNewValue.DataSource = TELLERA.Common.List.SalesCategories(True, Constants.EMSIDNothing, CType(cboOldValue.SelectedValue, Integer))

                        Case PropertyType.Salesperson
                            strDescription = "Select a "
                            cboNewValue.DataSource = TELLERA.Common.List.SalesPersons(CType(cboOldValue.SelectedValue, Integer))

                        Case PropertyType.GroupType
                            strDescription = "Select a "
                            cboNewValue.DataSource = TELLERA.Common.List.GroupTypes(True, False, Constants.EMSIDNothing, CType(cboOldValue.SelectedValue, Integer))

                    End Select
                    cboNewValue.DisplayMember = "Description"
                    cboNewValue.ValueMember = "ID"

                    'Make nothing selected
                    cboNewValue.SelectNothing()

                    'Set the description for the property selected
                    btnNext.Text = "&Finish"
                    strDescription &= cboProperty.Text & " to replace all instances of '" & cboOldValue.Text & "':"
                    lblNewValue.Text = strDescription

                Case Page.NewValue
                    'Reassign values
                    ReassignValues()

                    'Stay on the last page so the change can be made again
                    Exit Sub

                Case Else
                    'Do nothing

            End Select

            'Increment the page number
            intPage += 1

            'Enable the Next button only if required fields are completed
            EnableNext()

        Catch ex As Exception
            ErrorHandler(ex)

        End Try
    End Sub

    ''Handles events fired when the old property value is selected
    Private Sub OldValueSelected()
        Try
            'Check if something has been selected
            If cboOldValue.CheckValueSelected = Constants.EMSIDNothing Then
                'Hide the count label
                lblOldCount.Text = Nothing

            Else
                'Get the value of the Group Count from the selected ComboBox item
                Dim rowData As DataRowView = (CType(cboOldValue.SelectedItem, System.Data.DataRowView))
                ' The retrieve result must include a GroupCount column. The value is kept for the
                ' final message, so it shows the count at selection time, not the rows the
                ' procedure changed.
                intRecordCount = rowData.Item("GroupCount")

                'Set the text of the Group Count label
                If intRecordCount = 1 Then
                    lblOldCount.Text = "This " & cboProperty.Text & " is used by 1 " & TELLERASettings.GroupTitleSingular & "."
                Else
                    lblOldCount.Text = "This " & cboProperty.Text & " is used by " & intRecordCount & " " & TELLERASettings.GroupTitlePlural & "."
                End If
            End If

            'Enable the Next button only if required fields are completed
            EnableNext()

        Catch ex As Exception
            ErrorHandler(ex)

        End Try
    End Sub

    ''Move back through the Wizard
    Private Sub PreviousPage()
        Try
            Select Case intPage
                Case Page.OldValue
                    'Change the form title
                    Me.Text = "Change " & TELLERASettings.GroupTitleSingular & " Wizard"

                    'Show the Properties panel and hide the OldValue panel
                    pnlProperties.Visible = True
                    pnlOldValue.Visible = False
                    pnlNewValue.Visible = False
                    ' Focus goes back to Next on the first page so the user can continue with the
                    ' keyboard.
                    btnNext.Focus()

                    'Hide the Previous button
                    btnPrevious.Visible = False

                Case Page.NewValue
                    'Change the form title
                    Me.Text = "Change " & TELLERASettings.GroupTitleSingular & " Wizard"

                    'Show the OldValue panel and hide the NewValue panel
                    pnlProperties.Visible = False
                    pnlOldValue.Visible = True
                    pnlNewValue.Visible = False

                    'Reset the text of the Next button
                    btnNext.Text = "&Next >"

                Case Else

            End Select

            'Decrement the page number
            intPage -= 1

            'Enable the Next button only if required fields are completed
            EnableNext()

        Catch ex As Exception
            ErrorHandler(ex)

        End Try
    End Sub

#End Region

#Region "Data Access Methods"

    ''Update the database to change all instances of the field selected to the new value
    Private Sub ReassignValues()
        Try
            ' A single call both reads the outcome and saves the change. The Success column
            ' reports whether it worked.
            Dim objDA As New DataAccessComponent
            Dim prmParameterCollection As SqlClient.SqlParameterCollection = objDA.ParameterCollection()
            ' The same procedure serves both retrieve and reassign, and @EditType tells it which
            ' one to run.
            prmParameterCollection.Add("@EditType", SqlDbType.Int).Value = EditType.Reassign
            ' SelectedValue is the ID column from Properties, which holds the PropertyType value.
            prmParameterCollection.Add("@PropertyType", SqlDbType.Int).Value = cboProperty.SelectedValue
            prmParameterCollection.Add("@OldPropertyID", SqlDbType.Int).Value = cboOldValue.SelectedValue
            prmParameterCollection.Add("@NewPropertyID", SqlDbType.Int).Value = cboNewValue.SelectedValue
            prmParameterCollection.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name

            Dim drData As DataTableReader = Nothing
            Dim intSuccess As Integer

            Me.Cursor = Cursors.WaitCursor
            Try
                drData = objDA.ExecuteReader("tellera_ADM_ChangeGroupWizard", prmParameterCollection)

                ' If no row comes back, intSuccess stays 0 and the save is reported as failed.
                If drData.Read() Then
                    intSuccess = drData.Item("Success")
                End If

            Finally
                If drData IsNot Nothing Then drData.Close()
                objDA.Dispose()
                Me.Cursor = Cursors.Default
            End Try

            ' Only a positive Success value counts as saved. Zero or a negative value raises the
            ' error below instead.
            If intSuccess > 0 Then
                MessageBox.Show("The " & cboProperty.Text & " '" & cboOldValue.Text & "' was changed to '" & cboNewValue.Text & "'" & vbCrLf & vbCrLf & intRecordCount & " " & TELLERASettings.GroupTitlePlural & " were affected.", "Property Changed", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            Else
                ' Any non-positive result is reported to the user as a concurrent edit by another
                ' user.
                Throw New Exception("Changes could not be saved. Another user has made changes to this record.", TELLERAException)
            End If

        Catch ex As Exception
            ErrorHandler(ex)

        End Try
    End Sub

    ''Get the list of old values for a given field type
    Private Function OldValues(ByVal intType As PropertyType) As DataView
        Try
            Dim objDA As New DataAccessComponent
            Dim prmParameterCollection As SqlClient.SqlParameterCollection = objDA.ParameterCollection()
            prmParameterCollection.Add("@EditType", SqlDbType.Int).Value = EditType.Retrieve
            prmParameterCollection.Add("@PropertyType", SqlDbType.Int).Value = intType

            ' The list comes back sorted by its Description column.
            Dim dvReturn As DataView = objDA.Retrieve("tellera_ADM_ChangeGroupWizard", "Description", prmParameterCollection)

            objDA.Dispose()
            prmParameterCollection = Nothing

            Return dvReturn

        Catch ex As Exception
            ErrorHandler(ex)
            ' On failure the old value combo gets no list, and Next stays disabled because nothing
            ' can be selected.
            Return Nothing

        End Try
    End Function

#End Region

    ''Create the list of properties
    Private Function Properties() As DataView
        ' Builds the property list in memory. Each ID is a PropertyType value and each Description
        ' is the label, some of which come from the settings.
        Dim dtWizardData As DataTable = New DataTable("Data")
        Dim drData As DataRow
        Dim dv As DataView = New DataView
        Try
            'Create the columns for the table
            dtWizardData.Columns.Add("Description", Type.GetType("System.String"))
            dtWizardData.Columns.Add("ID", Type.GetType("System.Int32"))

            'Add Account
            drData = dtWizardData.NewRow
            drData("Description") = "Account"
            drData("ID") = PropertyType.Account
            dtWizardData.Rows.Add(drData)

            'Add Event Coordinator
            drData = dtWizardData.NewRow
            drData("Description") = TELLERASettings.EventCoordinatorTitle
            drData("ID") = PropertyType.EventCoordinator
            dtWizardData.Rows.Add(drData)

            'Add Payment Type
            drData = dtWizardData.NewRow
            drData("Description") = TELLERASettings.PaymentTypeTitleSingular
            drData("ID") = PropertyType.PaymentType
            dtWizardData.Rows.Add(drData)

            'Add Rate Plan
            drData = dtWizardData.NewRow
            drData("Description") = "Pricing Plan"
            drData("ID") = PropertyType.RatePlan
            dtWizardData.Rows.Add(drData)

            'Add Sales Category
            drData = dtWizardData.NewRow
            drData("Description") = TELLERASettings.SalesCategoryTitleSingular
            drData("ID") = PropertyType.SalesCategory
            dtWizardData.Rows.Add(drData)

            'Add Salesperson
            drData = dtWizardData.NewRow
            drData("Description") = TELLERASettings.SalespersonTitle
            drData("ID") = PropertyType.Salesperson
            dtWizardData.Rows.Add(drData)

            'Add Group Type
            drData = dtWizardData.NewRow
            drData("Description") = TELLERASettings.GroupTitleSingular & " Type"
            drData("ID") = PropertyType.GroupType
            dtWizardData.Rows.Add(drData)

            dv.Table = dtWizardData
            ' Sorting by Description means the combo order follows the labels, not the enum order.
            dv.Sort = "Description"
            ' The view is read-only for the combo, so no rows can be added to or removed from the
            ' property list.
            dv.AllowNew = False
            dv.AllowDelete = False
            Return dv

        Catch ex As Exception
            ErrorHandler(ex)
            Return Nothing

        Finally
            ' Setting these locals to Nothing does not affect the view already returned, because
            ' the caller holds its own reference.
            dtWizardData = Nothing
            dv = Nothing
            drData = Nothing

        End Try
    End Function

End Class
