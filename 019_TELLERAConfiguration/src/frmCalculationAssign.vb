' Lets the user link one calculation to parents of a chosen kind (groups, buildings or categories)
' by ticking items in a picker list, and writes only the changed ticks to the database. Every
' selection change and the Display button go through SetListBoxes. It first saves pending edits
' for the list currently shown, then reloads the list for the new selection. The two fields
' remember which calculation and parent type the shown list belongs to, so saving must happen
' before they are updated. Close saves once more before closing.
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Common.List
Imports TELLERA.Common.LocalList
Imports TELLERA.Common.DataAccess
Public Class frmCalculationAssign
    ''' <summary>
    ''' Calculation that the loaded picker list belongs to; Constants.EMSIDNothing means none, and
    ''' then nothing is loaded or saved.
    ''' </summary>
    Private intCalculationID As Integer = Constants.EMSIDNothing
    ''' <summary>
    ''' Parent type of the loaded list, under the same rule; saves use this value, not what
    ''' cboAssignTo shows now.
    ''' </summary>
    Private intParentType As Common.Constants.CalculationParentType = Constants.EMSIDNothing

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

    Private Sub frmCalculationAssign_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

    ''' <summary>
    ''' Shows only the filter panel for the chosen parent type and clears that panel's filter; with
    ''' no type chosen, or an unknown one, all panels are hidden.
    ''' </summary>
    Private Sub cboAssignTo_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAssignTo.SelectedValueValidated, cboAssignTo.SelectionChangeCommitted
        Try
            If cboAssignTo.CheckValueSelected = Constants.EMSIDNothing Then
                pnlGroup.Visible = False
                pnlBuilding.Visible = False
                pnlCategory.Visible = False
            Else
                Select Case CType(cboAssignTo.SelectedValue, Constants.CalculationParentType)
                    Case Constants.CalculationParentType.Group
                        pnlGroup.Visible = True
                        pnlBuilding.Visible = False
                        pnlCategory.Visible = False
                        txtGroup.Text = String.Empty
                    Case Constants.CalculationParentType.Building
                        pnlGroup.Visible = False
                        pnlBuilding.Visible = True
                        pnlCategory.Visible = False
                        cboBuilding.SelectNothing()
                    Case Constants.CalculationParentType.Category
                        pnlGroup.Visible = False
                        pnlBuilding.Visible = False
                        pnlCategory.Visible = True
                        cboCategory.SelectNothing()
                    Case Else
                        pnlGroup.Visible = False
                        pnlBuilding.Visible = False
                        pnlCategory.Visible = False
                End Select
            End If
            ' The save inside still uses the old list and stored fields, so the filter resets
            ' above do not change what is written.
            SetListBoxes(True)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub cboCalculation_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCalculation.SelectedValueValidated, cboCalculation.SelectionChangeCommitted
        SetListBoxes(True)
    End Sub

    Private Sub btnDisplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisplay.Click
        SetListBoxes(True)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Saving first keeps the last edits from being lost when the form closes.
        SaveCalculations()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Also handles cboCategory's events, so a change to either filter saves and reloads.
    ''' </summary>
    Private Sub cboBuilding_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBuilding.SelectedValueValidated, cboBuilding.SelectionChangeCommitted, cboCategory.SelectedValueValidated, cboCategory.SelectionChangeCommitted
        SetListBoxes(True)
    End Sub
    Private Sub cboGroupType_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroupType.SelectedValueValidated, cboGroupType.SelectionChangeCommitted
        SetListBoxes(True)
    End Sub

#Region " Custom Procedures "
    ''' <summary>
    ''' Binds each combo box to its lookup list and builds labels from the configured titles, then
    ''' loads the picker without saving, since no list has been shown yet.
    ''' </summary>
    Private Sub FillForm()
        Try
            With Me
                .cboCalculation.DataSource = Calculations()
                .cboAssignTo.DataSource = CalculationParentTypes()
                .cboGroupType.DataSource = GroupTypes(True, True)


                .lblBuilding.Text = TELLERASettings.BuildingTitleSingular & ":"
                .lblGroupType.Text = TELLERASettings.GroupTitleSingular & " Type:"

                .cboBuilding.DataSource = Buildings(False, False)
                .cboCategory.DataSource = Categories(TELLERAUser.ID, True, True, True, False, False, False, False, True)

                'Build the gets and editing lists

                SetListBoxes()
            End With
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Reloads the picker for the stored calculation and parent type, passing the filter that
    ''' matches the type; it does nothing until both are chosen.
    ''' </summary>
    Private Sub GetCalculations()
        Try
            If intCalculationID <> Constants.EMSIDNothing AndAlso intParentType <> Constants.EMSIDNothing Then
                intCalculationID = cboCalculation.SelectedValue
                intParentType = cboAssignTo.SelectedValue
                Select Case intParentType
                    Case Constants.CalculationParentType.Category
                        pikCalculations.Items = Calculations(intCalculationID, intParentType, cboCategory.SelectedValue)
                    Case Constants.CalculationParentType.Building
                        pikCalculations.Items = Calculations(intCalculationID, intParentType, cboBuilding.SelectedValue)
                    Case Constants.CalculationParentType.Group
                        ' A missing group type is sent as -1 by setting the combo value before it
                        ' is read.
                        If cboGroupType.CheckValueSelected = Constants.EMSIDNothing Then cboGroupType.SelectedValue = -1
                        ' Builds a wildcard pattern from the typed text: each * becomes % and a %
                        ' is appended, so "Lab*" gives "Lab%%" and empty text gives "%".
                        pikCalculations.Items = Calculations(intCalculationID, intParentType, txtGroup.Text.Replace("*", "%") & "%", cboGroupType.SelectedValue)
                    Case Else
                        pikCalculations.Items = Calculations(intCalculationID, intParentType, -9999)
                End Select
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Writes only rows whose tick changed since loading, with one stored-procedure call per row
    ''' under the stored parent type and calculation. A ticked row adds the link for its ID and an
    ''' unticked row deletes it.
    ''' </summary>
    Private Sub SaveCalculations()
        Try
            If intCalculationID <> Constants.EMSIDNothing AndAlso intParentType <> Constants.EMSIDNothing Then
                Dim dac As DataAccessComponent = New DataAccessComponent(True)
                Dim prms As SqlClient.SqlParameterCollection = dac.ParameterCollection
                Dim rowView As DataRowView
                Dim dvwCalculations As DataView = pikCalculations.Items
                Try
                ' Hides unchanged rows, so untouched items cause no database calls.
                dvwCalculations.RowFilter = "Selected <> OriginalValue"
                For Each rowView In dvwCalculations
                    ' One parameter collection is reused for every call, so it must be emptied
                    ' before each row's parameters are added.
                    prms.Clear()

                    If rowView.Item("Selected") = 1 Then
                        prms.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Add
                        prms.Add("@ParentType", SqlDbType.Int).Value = intParentType
                        prms.Add("@ParentID", SqlDbType.Int).Value = rowView.Item("ID")
                        prms.Add("@CalculationID", SqlDbType.Int).Value = intCalculationID
                    Else
                        prms.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Delete
                        prms.Add("@ParentType", SqlDbType.Int).Value = intParentType
                        prms.Add("@ParentID", SqlDbType.Int).Value = rowView.Item("ID")
                        prms.Add("@CalculationID", SqlDbType.Int).Value = intCalculationID
                    End If

                    dac.Execute("tellera_CFG_Calculation_Assign", prms)

                Next
                Finally
                ' Runs even when a call throws, clearing the shared PersistConnection flag and
                ' disposing the component.
                DataAccessComponent.PersistConnection = False
                dac.Dispose()
                End Try
                dac = Nothing
                prms = Nothing
                rowView = Nothing
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub SetListBoxes()
        SetListBoxes(False)
    End Sub

    ''' <summary>
    ''' Order matters: pending edits are saved under the old calculation and parent type before the
    ''' fields take the new selection. Swapping the steps would write the old ticks against the new
    ''' choice.
    ''' </summary>
    Private Sub SetListBoxes(ByVal blnSaveCalculations As Boolean)
        Try

            If blnSaveCalculations Then SaveCalculations()
            intCalculationID = cboCalculation.CheckValueSelected
            intParentType = cboAssignTo.CheckValueSelected

            GetCalculations()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region

End Class
