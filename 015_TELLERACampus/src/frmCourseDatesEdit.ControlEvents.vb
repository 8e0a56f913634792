' Event handlers for the course-dates edit form, each relaying a control change to the form's own
' routines such as SetBuilding, SetRoom, EnablePreferences and SetCrosslistings. The handlers
' share the edited record through TELLERAObject, cast to CourseDates, and the blnLoaded flag,
' which keeps cross-listing updates from running while the form is still loading. Room choice,
' final exam and special exam options each enable or clear their dependent controls as the user
' changes them.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Data
Imports TELLERA.Common.Globals
Imports TELLERA.Common.LocalData
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraEditors
Imports DevExpress.Data

Partial Public Class frmCourseDatesEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    ''' <summary>
    ''' Write-only: the value is only kept in intScenarioID for the form's own use.
    ''' </summary>
    Public WriteOnly Property ScenarioID As Integer
        Set(value As Integer)

            intScenarioID = value
        End Set
    End Property

    Public WriteOnly Property Scenario As String
        Set(value As String)

            strScenario = value
        End Set

    End Property

    Private Sub cboBuilding_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs)
        SetBuilding()
    End Sub

    ''' <summary>
    ''' Handling both events runs SetRoom whether the user picks from the list or the value is
    ''' validated.
    ''' </summary>
    Private Sub cboRoom_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboRoom.SelectionChangeCommitted, cboRoom.SelectedValueValidated
        SetRoom()
    End Sub

    Private Sub cboRoomType_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboRoomType.SelectionChangeCommitted, cboRoomType.SelectedValueValidated
        SetRoomType()
    End Sub

    Private Sub dgvFeatures_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvFeatures.CurrentCellDirtyStateChanged
        ' The current cell is saved so it can be restored on the same row and column after the
        ' room list is refreshed.
        Dim pntCell As New Drawing.Point
        pntCell.X = dgvFeatures.CurrentCellAddress.X
        pntCell.Y = dgvFeatures.CurrentCellAddress.Y
        ' Committing at once lets SetRoomsAvailable see a new cell value before the cell loses
        ' focus.
        dgvFeatures.CommitEdit(DataGridViewDataErrorContexts.CurrentCellChange)
        SetRoomsAvailable()
        dgvFeatures.CurrentCell = dgvFeatures.Rows(pntCell.Y).Cells(pntCell.X)

    End Sub

    ''' <summary>
    ''' One handler serves five radio buttons, so switching from one to another runs it for both the
    ''' cleared and the newly checked button.
    ''' </summary>
    Private Sub rdoUseSISRoom_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoStandardPreferences.CheckedChanged, rdoUseSISRoom.CheckedChanged, rdoSameRoom.CheckedChanged, rdoPublishInSISRoom.CheckedChanged, rdoRoomNotRequired.CheckedChanged
        EnablePreferences()
        ' blnLoaded stops cross-listings from being changed while the form is still being filled.
        If blnLoaded Then
            SetCrosslistings()
        End If

    End Sub

    Private Sub chkRequiresDifferentRoom_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRequiresDifferentRoom.CheckedChanged
        Try
            ' The radio buttons are set before EnablePreferences so that it works from the new
            ' checkbox state.
            SetRequiresDifferentRoomRadioButtons()
            EnablePreferences()
            If blnLoaded Then
                SetCrosslistings()
            End If

        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try


    End Sub


    ''' <summary>
    ''' This second handler on rdoUseSISRoom only acts when the button becomes checked and returns
    ''' when it is cleared.
    ''' </summary>
    Private Sub rdoUseSISRoom_CheckChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoUseSISRoom.CheckedChanged
        Try
            If Not rdoUseSISRoom.Checked Then
                Exit Sub
            End If
            ' The record's original building is set and applied before its original room, so the
            ' room is chosen after SetBuilding has run.
            cboBuilding1.BuildingViewType = BuildingViewType.Campus
            cboBuilding1.SelectedValue = DirectCast(TELLERAObject, CourseDates).OriginalBuildingID
            SetBuilding()
            Me.cboRoom.SelectedValue = DirectCast(TELLERAObject, CourseDates).OriginalRoomID
            SetRoom()


            ' The building is not required when none is chosen (0), or when a non-administrator
            ' lacks unit access; e.g. building 12 with UnitAccess False for a generic user leaves
            ' it unchecked.
            If cboBuilding1.SelectedValue = 0 OrElse (TELLERAUser.Type <> UserType.SystemAdministrator _
                                                        AndAlso cboBuilding1.UnitAccess = False) Then

                chkBuildingRequired.Checked = False

            Else
                chkBuildingRequired.Checked = True
            End If

            ' drv is Nothing when no room is selected, and then only intRoomID = 0 decides the
            ' outcome.
            Dim drv As DataRowView = CType(cboRoom.SelectedItem, DataRowView)
            If (drv IsNot Nothing AndAlso TELLERAUser.Type <> UserType.SystemAdministrator _
                AndAlso TELLERAUser.AcademicType = AcademicType.GenericUser _
                AndAlso drv("UnitAccess") = 0) OrElse intRoomID = 0 Then
                chkRoomRequired.Checked = False
            Else
                chkRoomRequired.Checked = True
            End If

        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub dgvCrossListDates_CheckChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs, ByVal blnChecked As Boolean) Handles dgvCrossListDates.CheckChanged
        Try
            ' The toggled row's ID marks every CrossListDates row with that ID as selected (1) or
            ' not (0).
            Dim intDateID As Integer = dgvCrossListDates.Rows(e.RowIndex).Cells("ID").Value
            For Each drv As DataRowView In DirectCast(TELLERAObject, CourseDates).CrossListDates
                If drv("ID") = intDateID Then
                    If blnChecked Then
                        drv("Selected") = 1
                    Else
                        drv("Selected") = 0
                    End If

                End If
            Next
            ' AcceptChanges commits the Selected values so they are not left as pending row
            ' changes.
            DirectCast(TELLERAObject, CourseDates).CrossListDates.Table.AcceptChanges()

        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub btnFinalExamSearchRoom_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFinalExamSearchRoom.Click
        GetFinalExamRoom()
    End Sub

    Private Sub chkFinalExamRequired_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkFinalExamRequired.CheckedChanged

        Try
            ' Unchecking hands the clearing to SetFinalExamNotRequired, while checking restores
            ' the common-room flag from the record and enables the settings.
            If chkFinalExamRequired.Checked = False Then
                SetFinalExamNotRequired()
            Else
                If DirectCast(TELLERAObject, CourseDates).CommonExamRoom Then
                    chkCommonExamRoom.Checked = True
                End If
                gbFinalExamSettings.Enabled = True
            End If

        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub btnResetFinalExamRoom_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnResetFinalExamRoom.Click
        ResetFinalExamRoom()
    End Sub

    Private Sub chkSpecialExam_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSpecialExam.CheckedChanged
        Try
            If chkSpecialExam.Checked Then
                gbSpecialExamSettings.Enabled = True
            Else
                ' The date and times are cleared before the group is disabled, so a disabled
                ' special exam keeps no old values.
                calSpecialExamDate.DateSelected = Nothing
                timSpecialExamStartTime.TimeSelected = Nothing
                timSpecialExamEndTime.TimeSelected = Nothing
                gbSpecialExamSettings.Enabled = False
            End If
        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub btnChangeRoom_Click(sender As Object, e As EventArgs) Handles btnChangeRoom.Click
        ChangeRoom()
    End Sub
    Private Sub cboBuilding1_Updated() Handles cboBuilding1.Updated
        ' The label is updated first, then the building is applied, then its preferences.
        SetBuildingLabel(cboBuilding1, lblBuilding1)
        SetBuilding()
        SetBuildingPreferences()
    End Sub

End Class
