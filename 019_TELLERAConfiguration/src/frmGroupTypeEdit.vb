' Edits a GroupType record by overriding base-form hooks: SetFieldDataSources binds the combo
' lists and makes sure the Features and RoomTypes tables exist, FillForm copies the object's
' fields into the controls, and GetFieldValues writes them back. Features and room types are kept
' as whole tables with a Selected column, but the form offers a single choice for each. The chosen
' row is therefore found by filtering on Selected and written back by flagging only the matching
' ID. The hoteling group box is shown only when the scheduling license key is present.
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Imports TELLERA.Common.LicenseEnums
Imports TELLERA.Common.Controls

Public Class frmGroupTypeEdit

    Public Sub New(ByVal objGroupType As GroupType)
        MyBase.New(objGroupType)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#Region " FillForm Methods "

    Private Sub txtDescription_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDescription.TextChanged
        Try
            ' The caption follows the description as it is typed, replacing the title that
            ' SetLabels sets.
            Me.Text = txtDescription.Text
        Catch Ex As Exception
            ErrorHandler(Ex)
        End Try
    End Sub

    Private Sub cboFeature_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cboFeature.SelectionChangeCommitted, cboFeature.SelectedValueValidated
        Try
            ' An entry that resolves to EMSIDNothing is reset to 0, the same value used when
            ' nothing is selected.
            If cboFeature.CheckValueSelected = Common.Constants.EMSIDNothing Then
                cboFeature.SelectedValue = 0
            End If
        Catch Ex As Exception
            ErrorHandler(Ex)
        End Try
    End Sub

    Private Sub cboRoomType_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cboRoomType.SelectionChangeCommitted, cboRoomType.SelectedValueValidated
        Try
            If cboRoomType.CheckValueSelected = Common.Constants.EMSIDNothing Then
                cboRoomType.SelectedValue = 0
            End If
        Catch Ex As Exception
            ErrorHandler(Ex)
        End Try
    End Sub

    Protected Overrides Sub FillForm()
        Try
            Me.Cursor = Cursors.WaitCursor
            MyBase.FillForm()

            With CType(Me.TELLERAObject, GroupType)
                'Fill in the fields based on the current object
                Me.txtDescription.Text = .Description
                Me.cboPricingPlan.SelectedValue = .DefaultPricingPlanID
                Me.chkAvailableOnWeb.Checked = .AvailableOnWeb
                ' If the object has no calculations, the list for a GroupType parent with ID 0 is
                ' used instead.
                If .Calculations IsNot Nothing Then
                    Me.pikCalculations.Items = .Calculations
                Else
                    Me.pikCalculations.Items = TELLERA.Common.List.Calculations(CalculationParentType.GroupType, 0)
                End If
            End With

            gbHoteling.Visible = TELLERASettings.LicenseKeys.Contains(LicenseKey.Scheduling)
        Catch Ex As Exception
            ErrorHandler(Ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Protected Overrides Sub GetFieldValues()
        MyBase.GetFieldValues()

        With CType(Me.TELLERAObject, GroupType)
            'Load field values into current object
            .Description = Me.txtDescription.Text
            ' CInt turns the combo's checked value into the integer plan ID.
            .DefaultPricingPlanID = CInt(Me.cboPricingPlan.CheckValueSelected)
            .AvailableOnWeb = Me.chkAvailableOnWeb.Checked
            .Calculations = Me.pikCalculations.Items

            ' This clears the "Selected <> 0" filter left by SetFieldDataSources. Without it, only
            ' previously selected rows would be visited, so a newly chosen row would never get
            ' Selected = 1.
            .Features.RowFilter = String.Empty
            For Each Row As DataRowView In .Features
                ' Each row is set to 1 or 0. For example, a SelectedValue of 7 flags only the row
                ' whose ID is 7 and clears all the others.
                If Row.Item("ID") = Me.cboFeature.SelectedValue Then
                    Row.Item("Selected") = 1
                Else
                    Row.Item("Selected") = 0
                End If
            Next
            ' AcceptChanges commits these edits, so the rows no longer report a modified state.
            .Features.Table.AcceptChanges()

            .RoomTypes.RowFilter = String.Empty
            For Each Row As DataRowView In .RoomTypes
                If Row.Item("ID") = Me.cboRoomType.SelectedValue Then
                    Row.Item("Selected") = 1
                Else
                    Row.Item("Selected") = 0
                End If
            Next
            .RoomTypes.Table.AcceptChanges()
        End With
    End Sub

    Protected Overrides Sub SetLabels()
        MyBase.SetLabels()

        ' The captions use the configured singular titles for groups and rooms rather than fixed
        ' words.
        Me.tabDescription.Text = TELLERASettings.GroupTitleSingular & " Type"
        Me.lblGroupType.Text = TELLERASettings.GroupTitleSingular & " Type:"
        Me.Text = TELLERASettings.GroupTitleSingular & " Type"
        Me.lblRoomType.Text = TELLERASettings.RoomTitleSingular & " Type:"
    End Sub

    Protected Overrides Sub SetFieldDataSources()
        MyBase.SetFieldDataSources()

        With CType(Me.TELLERAObject, GroupType)
            Me.cboPricingPlan.DataSource = TELLERA.Common.List.RatePlans(True, .DefaultPricingPlanID)

            ' If the object has no lists yet, they are loaded for parent ID 0.
            If .Features Is Nothing Then .Features = TELLERA.Common.List.Features(FeatureParent.GroupType, 0)
            If .RoomTypes Is Nothing Then .RoomTypes = TELLERA.Common.List.RoomTypes(0)

            ' With only the selected rows visible, the first of them drives the combo, and any
            ' further selected rows are not shown.
            .Features.RowFilter = "Selected <> 0"
            If .Features.Count = 0 Then
                Me.cboFeature.DataSource = TELLERA.Common.List.Features(True, True, False, -9999)
                Me.cboFeature.SelectedValue = 0
            Else
                ' The list is built with the first selected row's ID, and that ID is then selected
                ' in the combo.
                Me.cboFeature.DataSource = TELLERA.Common.List.Features(True, True, False, CInt(.Features(0).Item("ID")))
                Me.cboFeature.SelectedValue = .Features(0).Item("ID")
            End If

            .RoomTypes.RowFilter = "Selected <> 0"
            If .RoomTypes.Count = 0 Then
                ' When no room type is selected, the combo starts at 0, matching the reset used in
                ' the handlers.
                Me.cboRoomType.DataSource = TELLERA.Common.List.RoomTypes(True, False)
                Me.cboRoomType.SelectedValue = 0
            Else
                Me.cboRoomType.DataSource = TELLERA.Common.List.RoomTypes(True, CInt(.RoomTypes(0).Item("ID")))
                Me.cboRoomType.SelectedValue = .RoomTypes(0).Item("ID")
            End If
        End With
    End Sub

#End Region

End Class
