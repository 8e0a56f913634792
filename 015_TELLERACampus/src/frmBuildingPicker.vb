' Shows buildings in a grid so the user can pick one, and hands the choice back through read-only
' properties. Loading fills the grid and its titles. The OK button or a double-click on the grid
' records the selected row's ID and name, sets DialogResult to OK and closes the form. A caller
' shows the form as a dialog and reads BuildingID and Building only after an OK result, since
' Cancel closes without setting them.
Imports TELLERA.Common
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Globals.Functions

Public Class frmBuildingPicker
    Inherits TELLERA.Common.BaseObjects.GenericForm

    ''' <summary>
    ''' These stay at 0 and Nothing until SelectBuilding succeeds, and both are set together from
    ''' the same row.
    ''' </summary>
    Private intBuildingID As Integer
    Private strBuilding As String

    Public ReadOnly Property BuildingID() As Integer
        Get
            Return intBuildingID
        End Get
    End Property

    Public ReadOnly Property Building() As String
        Get
            Return strBuilding
        End Get
    End Property

#Region " Form event procedures "
    '******************************************************************
    '  Fill the form when it loads
    '******************************************************************
    Private Sub frmBuildingPicker_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

#End Region

#Region " Control event procedures "
    '******************************************************************
    '  Select building
    '******************************************************************
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click, dgvBuildings.DoubleClick
        SelectBuilding()
    End Sub

    '******************************************************************
    '  Cancel form
    '******************************************************************
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
#End Region

#Region " Local methods "
    '******************************************************************
    '  Fill the form
    '******************************************************************
    Private Sub FillForm()
        Try
            Me.Text = TELLERASettings.BuildingTitleSingular & " Picker"

            dgvBuildings.DataSource = List.Buildings(False, False, True)
            ' The header shows the loaded row count, e.g. 7 buildings give the singular title
            ' followed by " (7)"; column 0 is auto-sized only when no saved column layout exists,
            ' so saved widths are kept.
            dgvBuildings.Columns(0).HeaderText = TELLERASettings.BuildingTitleSingular & " (" & dgvBuildings.Rows.Count & ")"
            If Not dgvBuildings.ColumnsSaved Then
                dgvBuildings.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If
        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try
    End Sub

    '******************************************************************
    '  Handle building selection
    '******************************************************************
    Private Sub SelectBuilding()
        Try
            ' With no row selected, ErrorHandler shows the thrown message, and the form stays open
            ' with the properties unchanged.
            If dgvBuildings.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            End If

            ' The ID is read from the cell at the index that ColumnsVisible returns, and the name
            ' from column 0.
            intBuildingID = CInt(dgvBuildings.RowSelected.Cells(dgvBuildings.ColumnsVisible).Value)
            strBuilding = dgvBuildings.RowSelected.Cells(0).Value
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region

End Class
