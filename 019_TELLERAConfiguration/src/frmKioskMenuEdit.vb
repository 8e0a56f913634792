' Edit form for a kiosk menu that shows its name, description and a grid of translations bound
' directly to the object's Translations view. Changing any grid cell sets that row's Edited column
' to 1, which is the flag the object uses to choose which translations to validate and save.
' GetFieldValues copies the description and the grid's data source back to the object before it is
' saved.
Imports TELLERA.Common.Globals
Imports TELLERA.SqlDtos

Public Class frmKioskMenuEdit
    Inherits Common.BaseObjects.EditForm

    Public Sub New(ByVal objKioskMenu As KioskMenu)
        MyBase.New(objKioskMenu)

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub


    Private Sub dgvTranslations_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgvTranslations.CellValueChanged
        Try
            ' Mark Row As Changed
            If e.RowIndex >= 0 Then
                DataChanged = True
                ' This flag is what the "Edited <> 0" filters in the object rely on; rows without
                ' it are never saved.
                dgvTranslations.Rows(e.RowIndex).Cells("Edited").Value = 1
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Protected Overrides Sub FillForm()
        Try
            Cursor = Cursors.WaitCursor
            MyBase.FillForm()

            dgvTranslations.ReadOnly = False
            dgvTranslations.CellBorderStyle = DataGridViewCellBorderStyle.Single
            dgvTranslations.StandardTab = False

            txtMenuName.Text = CType(TELLERAObject, KioskMenu).MenuName
            txtMenuDescription.Text = CType(TELLERAObject, KioskMenu).MenuDescription

            If CType(TELLERAObject, KioskMenu).Translations Is Nothing Then
                ' A new menu has no loaded translations, so the list for ID 0 is used to give the
                ' grid rows to fill in.
                CType(TELLERAObject, KioskMenu).Translations = Common.List.KioskMenuTranslations(0)
            End If
            dgvTranslations.DataSource = CType(TELLERAObject, KioskMenu).Translations

            dgvTranslations.Columns(0).ReadOnly = True

            ' Spell Checking
            AddSpellCheckControls(txtMenuDescription)

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Protected Overrides Sub GetFieldValues()
        MyBase.GetFieldValues()
        CType(TELLERAObject, KioskMenu).MenuDescription = txtMenuDescription.Text
        ' The grid edits the object's view in place, so this passes back the same bound data, now
        ' holding the Edited flags.
        CType(TELLERAObject, KioskMenu).Translations = dgvTranslations.DataSource
    End Sub
End Class
