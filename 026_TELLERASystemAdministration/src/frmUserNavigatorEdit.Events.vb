' These are the event handlers for the user edit form. Tree selection, name typing, and combo and
' checkbox changes are passed on to helpers such as SelectNode, SetUserType, SetAcademicUserType
' and SetDefaultBuildingLabel. The academic type, domain and academic unit combos feed each other:
' changing type or domain reloads the unit list, and picking a unit sets the domain from that row.
' Most handlers wrap their work in Try/Catch so that an exception goes to Functions.ErrorHandler
' and does not leave the event.
Imports TELLERA.SystemAdministration.Globals.Variables
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Partial Public Class frmUserNavigatorEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

#Region "Event Handlers"

#Region "Form Events"

    Private Sub treNavigator_AfterSelect(sender As Object, e As System.Windows.Forms.TreeViewEventArgs) Handles treNavigator.AfterSelect
        SelectNode(treNavigator.SelectedNode)
    End Sub

#End Region

#Region "Control Events"

    Private Sub txtName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtName.TextChanged
        Try
            ' The typed name is copied to both the window caption and the user node in the tree,
            ' so all three stay in step.
            Me.Text = txtName.Text
            treUser.Text = txtName.Text
        Catch ex As Exception
            Call Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub cboAcademicType_SelectionChangeCommitted(sender As Object, e As System.EventArgs) Handles cboAcademicType.SelectionChangeCommitted, cboAcademicType.SelectedValueValidated
        Try
            SetAcademicUserType()
            ' Rip through and select default items
            If CInt(cboAcademicType.SelectedValue) = 1 Then
                ' When the academic type is 1, units are loaded with the flags False, True and the
                ' selection is cleared with -1. Otherwise the first unit is selected.
                cboAcademicUnit.DataSource = List.CampusUnits(CInt(cboDomain.SelectedValue), False, True)
                cboAcademicUnit.SelectedValue = -1
            Else
                ' The second argument is True only when the domain combo's CheckValueSelected()
                ' returns 0.
                cboAcademicUnit.DataSource = List.CampusUnits(CInt(cboDomain.SelectedValue), cboDomain.CheckValueSelected() = 0, False)
                cboAcademicUnit.SelectedIndex = 0
            End If
        Catch ex As Exception
            Call Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub cboAcademicTemplate_SelectionChangeCommitted(sender As Object, e As System.EventArgs) Handles cboAcademicTemplate.SelectionChangeCommitted, cboAcademicTemplate.SelectedValueValidated
        Try
            ' An empty template selection is forced to 0 before the type is recomputed, so
            ' SetAcademicUserType sees a concrete value.
            If cboAcademicTemplate.CheckValueSelected() = Constants.EMSIDNothing Then cboAcademicTemplate.SelectedValue = 0
            SetAcademicUserType()
        Catch ex As Exception
            Call Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub cboType_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetUserType()
    End Sub

    Private Sub cboTemplate_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTemplate.SelectionChangeCommitted, cboTemplate.SelectedValueValidated
        Try
            SetUserType()
        Catch ex As Exception
            Call Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub cboAcademicUnit_SelectionChangeCommitted(sender As Object, e As System.EventArgs) Handles cboAcademicUnit.SelectionChangeCommitted, cboAcademicUnit.SelectedValueValidated
        Try
            ' An empty unit selection is normalised to 0 before the row is read.
            If cboAcademicUnit.CheckValueSelected() = Constants.EMSIDNothing Then cboAcademicUnit.SelectedValue = 0
            Dim drv As DataRowView = CType(cboAcademicUnit.SelectedItem, DataRowView)
            If drv IsNot Nothing Then
                ' The domain follows the unit through the row's DomainID column. It is skipped
                ' when no row is selected.
                cboDomain.SelectedValue = drv("DomainID")
            End If
        Catch ex As Exception
            Call Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub chkAdministrator_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkAdministrator.CheckedChanged
        Try
            If chkAdministrator.Checked = False Then
                ' Only when the administrator box is cleared, an empty unit selection is reset to
                ' 0 before SetUserType runs.
                If cboAcademicUnit.CheckValueSelected() = Constants.EMSIDNothing Then cboAcademicUnit.SelectedValue = 0
            End If
            SetUserType()
        Catch ex As Exception
            Call Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub cboDomain_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDomain.SelectedValueValidated, cboDomain.SelectionChangeCommitted
        Try
            ' Load accordingly campus unit 
            If CInt(cboAcademicType.SelectedValue) = 1 Then
                ' This uses the same loading rules as the academic type handler, so changing the
                ' domain rebuilds the unit list in the same way.
                cboAcademicUnit.DataSource = List.CampusUnits(CInt(cboDomain.SelectedValue), False, True)
                cboAcademicUnit.SelectedValue = -1
            Else
                cboAcademicUnit.DataSource = List.CampusUnits(CInt(cboDomain.SelectedValue), cboDomain.CheckValueSelected() = 0, False)
                cboAcademicUnit.SelectedIndex = 0
            End If
        Catch ex As Exception
            Call Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub cboDefaultBuilding_Updated() Handles cboDefaultBuilding.Updated
        ' The default building label is refreshed whenever the building control reports an update.
        SetDefaultBuildingLabel()
    End Sub


#End Region

#End Region


End Class
