' Lets the current user choose a check-in building and home-cities text. Both values are loaded
' from the shared user object when the form opens. On OK they are validated, written back and
' saved as preferences before the form closes. Any exception goes to the common error handler, so
' the form stays open.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class frmCheckInStatusOptions

#Region "Form Events"

    Private Sub frmCheckInStatusOptions_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        'Fill Form
        FillForm()

    End Sub

#End Region

#Region "Control Events"
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        'Close Form
        Me.Close()

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        'Save User Settings
        SaveUserSettings()

    End Sub
#End Region

#Region "Methods & Functions"
    Private Sub FillForm()
        Try
            Me.lblBuilding.Text = Variables.TELLERASettings.BuildingTitleSingular & ":"
            ' The data source must be bound before SelectedValue is set on the next line, or the
            ' stored building has no item to match.
            Me.cboBuilding.DataSource = List.Buildings(True, False, Variables.TELLERAUser.ID)
            cboBuilding.SelectedValue = Variables.TELLERAUser.CheckInCheckOutBuildingID
            txtHomeCities.Text = Variables.TELLERAUser.CheckInHomeCities

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub SaveUserSettings()
        Try

            ' Both checks throw before any assignment, so a rejected entry leaves the user object
            ' unchanged.
            If cboBuilding.CheckValueSelected = Constants.EMSIDNothing Then Throw New Exception(Variables.TELLERASettings.BuildingTitleSingular & " is required.", Variables.TELLERAException)
            ' The length is checked before commas are trimmed, so surplus commas count against the
            ' 350 limit.
            If txtHomeCities.Text.Length > 350 Then Throw New Exception("Home Cities must be 350 characters or less.", Variables.TELLERAException)

            Variables.TELLERAUser.CheckInCheckOutBuildingID = cboBuilding.SelectedValue
            ' Only leading and trailing commas are stripped: ",Paris,Rome," is saved as
            ' "Paris,Rome".
            Variables.TELLERAUser.CheckInHomeCities = txtHomeCities.Text.Trim(","c)
            Variables.TELLERAUser.SavePreferences()
            Me.Close()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub
#End Region

End Class
