' Provides the edit form for a Profile object, treating the base class's TELLERAObject as that
' Profile. FillForm pushes the description, rooms, event types and settings into controls,
' fetching rooms and settings from Profile only when the object does not already hold them.
' GetFieldValues copies the controls back onto the object. The settings grid is changed row by
' row, either through the setting edit dialog or by a reset to the global value. Each change sets
' DataChanged and restarts a timer that formats the grid's display values on its next tick.
Imports TELLERA.Common
Imports TELLERA.Common.Controls

Public Class frmProfileEdit
    Inherits EditForm

#Region " Declarations "

#End Region

#Region " Overrides "

    ''' <summary>
    ''' The profile goes to the base constructor before InitializeComponent, and the methods below
    ''' read it back as TELLERAObject.
    ''' </summary>
    Public Sub New(ByVal objProfile As Profile)
        MyBase.New(objProfile)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

#End Region

#Region " Methods "

    Protected Overrides Sub FillForm()
        Try
            ' The Finally block restores the cursor even when loading fails. Errors go to
            ' ErrorHandler rather than to the caller.
            Cursor = Cursors.WaitCursor

            Call MyBase.FillForm()

            txtDescription.Text = CType(TELLERAObject, Profile).Description

            ' Rooms are fetched only when Nothing, so a list the object already holds is reused
            ' and not reloaded.
            If CType(TELLERAObject, Profile).Rooms Is Nothing Then
                CType(TELLERAObject, Profile).Rooms = Profile.GetRooms(TELLERAObject.ID, 0)
            End If
            ' ParentID and Rooms must be set before LoadRooms so the picker builds its list from
            ' them.
            rpRooms.ParentID = TELLERAObject.ID
            rpRooms.Rooms = CType(TELLERAObject, Profile).Rooms
            rpRooms.LoadRooms()

            pikEventTypes.Items = CType(TELLERAObject, Profile).EventTypes

            ' Settings are loaded lazily like Rooms, and the same collection becomes the grid's
            ' data source.
            If CType(TELLERAObject, Profile).Settings Is Nothing Then
                CType(TELLERAObject, Profile).Settings = Profile.GetSettings(TELLERAObject.ID)
            End If
            dgvSettings.DataSource = CType(TELLERAObject, Profile).Settings

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Protected Overrides Sub GetFieldValues()
        MyBase.GetFieldValues()

        CType(TELLERAObject, Profile).Description = txtDescription.Text
        CType(TELLERAObject, Profile).Rooms = rpRooms.Rooms
        CType(TELLERAObject, Profile).EventTypes = pikEventTypes.Items
        ' The cast expects the grid's data source to be a DataView, as it receives Settings in
        ' FillForm. Any other source type makes this line throw.
        CType(TELLERAObject, Profile).Settings = CType(dgvSettings.DataSource, DataView)
    End Sub

#End Region

#Region " Event Handlers "

    ''' <summary>
    ''' A single handler serves both the room and event type controls, since either one only needs
    ''' to mark the form dirty.
    ''' </summary>
    Private Sub rpRooms_Updated() Handles rpRooms.Updated, pikEventTypes.Updated
        DataChanged = True
    End Sub

    Private Sub tabItem_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabItem.SelectedIndexChanged
        Try
            ' Display values are applied on the timer's next tick rather than here, so the grid is
            ' formatted after the tab switch completes.
            If tabItem.SelectedTab Is tabSettings Then
                tmrSetDisplayValues.Enabled = True
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub tmrSetDisplayValues_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrSetDisplayValues.Tick
        ' Disabling the timer first makes each enable a one-shot formatting pass.
        tmrSetDisplayValues.Enabled = False
        Functions.SetDisplayValues(dgvSettings)
    End Sub

    ''' <summary>
    ''' Double-clicking the grid does the same as the Edit button.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click, dgvSettings.DoubleClick
        EditSetting()
    End Sub

    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        ResetSetting()
    End Sub

    Private Sub dgvSettings_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvSettings.SelectionChanged
        EnableReset()
    End Sub

    Private Sub EditSetting()
        Try
            If dgvSettings.RowSelected Is Nothing Then
                ' Throwing with the TELLERAException inner exception sends the selection prompt
                ' through the same ErrorHandler as real errors.
                Throw New Exception("Select (highlight) an item from the list.", TELLERA.Common.Globals.Variables.TELLERAException)
            End If
            Dim row As DataGridViewRow = dgvSettings.RowSelected
            'New ProfileSetting
            Dim lSetting As New ProfileSetting(TELLERAObject.ID)
            lSetting.Load(row.Cells.Item("Setting").Value)
            ' Password values sit encrypted in ActualValue, so they are decrypted before the
            ' dialog sees them.
            If CType(lSetting.ValueType, Globals.SettingValueType) = Globals.SettingValueType.Password Then
                lSetting.Value = TELLERA.Common.Functions.Decrypt(CType(row.Cells.Item("ActualValue").Value, String))
            Else
                lSetting.Value = CType(row.Cells.Item("ActualValue").Value, String)
            End If
            Using lSettingEdit As New frmSettingEdit(lSetting)
            If lSettingEdit.ShowDialog(Me) = DialogResult.OK Then
                ' Edited 2 with an empty Source marks the row as a profile-specific value. A reset
                ' uses Edited 0 and Source "Global", and EnableReset checks that Source.
                row.Cells.Item("Edited").Value = 2
                row.Cells.Item("Source").Value = String.Empty
                'change the description and value cells
                If CType(row.Cells.Item("ValueType").Value, Integer) = Globals.SettingValueType.Password Then
                    ' Clearing a password empties all three cells instead of storing an encryption
                    ' of an empty string.
                    If CType(lSettingEdit.TELLERAObject, ProfileSetting).Value = String.Empty Then
                        row.Cells.Item("Value").Value = String.Empty
                        row.Cells.Item("ActualValue").Value = String.Empty
                        row.Cells.Item("ValueDisplay").Value = String.Empty
                    Else
                        ' The masked text is one asterisk per character of the encrypted value.
                        ' For example, a 24-character ciphertext shows 24 asterisks.
                        row.Cells.Item("Value").Value = Space(TELLERA.Common.Functions.Encrypt((CType(lSettingEdit.TELLERAObject, ProfileSetting).Value)).ToString.Length).Replace(" ", "*")
                        row.Cells.Item("ActualValue").Value = TELLERA.Common.Functions.Encrypt((CType(lSettingEdit.TELLERAObject, ProfileSetting).Value))
                        row.Cells.Item("ValueDisplay").Value = TELLERA.Common.Functions.Encrypt((CType(lSettingEdit.TELLERAObject, ProfileSetting).Value))
                    End If
                Else
                    ' The description is appended after a space only when it is non-empty. For
                    ' example, display "10" with description "minutes" gives "10 minutes", and an
                    ' empty description gives just "10".
                    row.Cells.Item("Value").Value = CType(lSettingEdit.TELLERAObject, ProfileSetting).ValueDisplay & IIf(CType(lSettingEdit.TELLERAObject, ProfileSetting).ValueDescription = String.Empty, String.Empty, " " & CType(lSettingEdit.TELLERAObject, ProfileSetting).ValueDescription)
                    row.Cells.Item("ActualValue").Value = CType(lSettingEdit.TELLERAObject, ProfileSetting).Value
                    row.Cells.Item("ValueDisplay").Value = CType(lSettingEdit.TELLERAObject, ProfileSetting).ValueDisplay
                End If
                EnableReset()
                tmrSetDisplayValues.Enabled = True
                DataChanged = True
            End If
            End Using
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    Private Sub ResetSetting()
        Try
            If dgvSettings.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERA.Common.Globals.Variables.TELLERAException)
            End If
            ' Answering No leaves the row untouched and DataChanged unset.
            If MessageBox.Show("Are you sure you want to reset the selected Setting to match the Global Setting?", "Reset", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                Exit Sub
            End If
            'get global setting
            Dim lGlobalSetting As New GlobalSetting
            Dim row As DataGridViewRow = dgvSettings.RowSelected
            lGlobalSetting.Load(row.Cells.Item("Setting").Value)
            ' The row takes the global setting's values and is marked as sourced from Global,
            ' which disables Reset for it.
            row.Cells.Item("Edited").Value = 0
            row.Cells.Item("Source").Value = "Global"
            'change the description and value cells
            If CType(row.Cells.Item("ValueType").Value, Integer) = Globals.SettingValueType.Password Then
                row.Cells.Item("Value").Value = Space(TELLERA.Common.Functions.Encrypt(lGlobalSetting.Value).ToString.Length).Replace(" ", "*")
                row.Cells.Item("ActualValue").Value = TELLERA.Common.Functions.Encrypt(lGlobalSetting.Value)
                row.Cells.Item("ValueDisplay").Value = TELLERA.Common.Functions.Encrypt(lGlobalSetting.ValueDisplay)
            Else
                row.Cells.Item("Value").Value = lGlobalSetting.ValueDisplay & IIf(lGlobalSetting.ValueDescription = String.Empty, String.Empty, " " & lGlobalSetting.ValueDescription)
                row.Cells.Item("ActualValue").Value = lGlobalSetting.Value
                row.Cells.Item("ValueDisplay").Value = lGlobalSetting.ValueDisplay
            End If
            EnableReset()
            tmrSetDisplayValues.Enabled = True
            DataChanged = True
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    Private Sub EnableReset()
        Try
            ' The button stays enabled with no selection, so clicking it reaches the "Select
            ' (highlight)" message in ResetSetting.
            btnReset.Enabled = (dgvSettings.RowSelected Is Nothing OrElse dgvSettings.RowSelected.Cells.Item("Source").Value <> "Global")
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub txtDescription_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescription.TextChanged
        ' The window title follows the description as the user types.
        Me.Text = txtDescription.Text
    End Sub
#End Region

End Class
