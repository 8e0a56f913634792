' Shows the license features that can be tested on the client, plus several numeric limits, and
' edits them in the shared settings object. On load, the grid is filled from the license key table
' and the rows already present in the settings are ticked, then each limit is copied into its
' numeric control. OK rebuilds the key list from the ticked rows, copies the limits back and
' closes with DialogResult OK. Cancel closes without changing the settings. Any exception goes to
' the shared error handler and the dialog stays open.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class frmOBBEVOOnlyLicenseKeys

#Region " Private Sub frmOBBEVOOnlyLicenseKeys_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load "

    Private Sub frmOBBEVOOnlyLicenseKeys_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

#End Region

#Region " Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click "

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        MyBase.Close()
    End Sub

#End Region

#Region " Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click "

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        SaveLicenseKeys()
    End Sub

#End Region

#Region " Private Sub FillForm() "

    Private Sub FillForm()
        Try
            Dim dvlicenseKeys As New DataView(TELLERA.License.Functions.GetLicenseKeys())
            ' Only rows with a nonzero ClientTestable are shown, and the grid is sorted by
            ' Feature.
            dvlicenseKeys.RowFilter = "ClientTestable <> 0"
            dvlicenseKeys.Sort = "Feature"
            Me.dgvLicenseKeys.DataSource = dvlicenseKeys

            For Each GridRow As DataGridViewRow In Me.dgvLicenseKeys.Rows
                ' The Key cell holds the enum's integer value. A row is ticked only when the
                ' settings already contain that key, so other rows keep the checkbox default.
                If Variables.TELLERASettings.LicenseKeys.Contains(CType(CInt(GridRow.Cells("Key").Value), LicenseEnums.LicenseKey)) Then
                    GridRow.Cells("Checked").Value = True
                End If
            Next GridRow

            ' If a stored limit falls outside a control's Minimum/Maximum, setting Value throws,
            ' and the remaining limits are not loaded.
            Me.numUserLimit.Value = Variables.TELLERASettings.UserLimit
            Me.numBuildingLimit.Value = Variables.TELLERASettings.BuildingLimit
            Me.numTimeZoneLimit.Value = Variables.TELLERASettings.TimeZoneLimit
            Me.numCategoryTypeLimit.Value = Variables.TELLERASettings.CategoryByCategoryTypeLimit
            Me.numWebProcessTemplateLimit.Value = Variables.TELLERASettings.WebProcessTemplateLimit
            Me.numWebUserLimit.Value = Variables.TELLERASettings.WebUserLimit

        Catch ex As Exception
            Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region " Private Sub SaveLicenseKeys() "

    Private Sub SaveLicenseKeys()

        Try
            Dim lstLicenseKeys As New List(Of LicenseEnums.LicenseKey)
            For Each GridRow As DataGridViewRow In Me.dgvLicenseKeys.Rows
                ' EditedFormattedValue also counts a checkbox the user clicked but has not yet
                ' committed.
                If CBool(GridRow.Cells("Checked").EditedFormattedValue) Then
                    lstLicenseKeys.Add(CType(CInt(GridRow.Cells("Key").Value), LicenseEnums.LicenseKey))
                End If
            Next GridRow
            ' This replaces the whole list, so a key whose row is filtered out of the grid is
            ' dropped on save.
            Variables.TELLERASettings.LicenseKeys = lstLicenseKeys

            Variables.TELLERASettings.UserLimit = CInt(Me.numUserLimit.Value)
            Variables.TELLERASettings.BuildingLimit = CInt(Me.numBuildingLimit.Value)
            Variables.TELLERASettings.TimeZoneLimit = CInt(Me.numTimeZoneLimit.Value)
            Variables.TELLERASettings.CategoryByCategoryTypeLimit = CInt(Me.numCategoryTypeLimit.Value)
            Variables.TELLERASettings.WebProcessTemplateLimit = CInt(Me.numWebProcessTemplateLimit.Value)
            Variables.TELLERASettings.WebUserLimit = CInt(Me.numWebUserLimit.Value)

            ' Set before closing so the caller can tell a save from Cancel. If an assignment above
            ' throws, the settings are left partly updated.
            MyBase.DialogResult = System.Windows.Forms.DialogResult.OK
            MyBase.Close()
        Catch ex As Exception
            Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

#End Region

End Class
