' Edits the Feature passed to the constructor, which the base form keeps as TELLERAObject.
' FillForm copies its description and flags into the controls, and GetFieldValues copies them
' back, each after the base form's own step.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.LicenseEnums

Public Class frmFeatureEdit

    Public Sub New(ByVal objFeature As Feature)
        MyBase.New(objFeature)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region " Protected Overrides Methods "

    Protected Overrides Sub FillForm()

        Try
            Me.Cursor = Cursors.WaitCursor
            MyBase.FillForm()
            ' The academic-preference box shows only with the OccupancyManagementAdvanced license
            ' key, yet its value is loaded and saved either way.
            Me.chkAcademicPreference.Visible = TELLERA.Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(LicenseKey.OccupancyManagementAdvanced)
            txtDescription.Text = CType(Me.TELLERAObject, Feature).Description
            chkAvailableOnWeb.Checked = CType(Me.TELLERAObject, Feature).AvailableOnWeb
            chkTiedToResource.Checked = CType(Me.TELLERAObject, Feature).TiedToResource
            chkAcademicPreference.Checked = CType(Me.TELLERAObject, Feature).AcademicPreference
            chkTiedToResource.Visible = TELLERA.Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(LicenseKey.ResourceManagement)
            ' The tied-to-resource box is disabled whenever RoomFeaturesExist is True.
            chkTiedToResource.Enabled = Not CType(Me.TELLERAObject, Feature).RoomFeaturesExist
        Catch ex As Exception
            ' Any failure goes to the shared error handler, and the Finally block still restores
            ' the cursor.
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Protected Overrides Sub GetFieldValues()

        MyBase.GetFieldValues()
        CType(Me.TELLERAObject, Feature).Description = txtDescription.Text
        CType(Me.TELLERAObject, Feature).AvailableOnWeb = chkAvailableOnWeb.Checked
        CType(Me.TELLERAObject, Feature).AcademicPreference = chkAcademicPreference.Checked
        CType(Me.TELLERAObject, Feature).TiedToResource = chkTiedToResource.Checked
    End Sub

#End Region

End Class
