' Lets the user choose which categories of one building they manage, storing the choice in the
' current user's ManageServicesCategories list. The constructor takes the building ID, Load fills
' the grid and ticks the rows already in that list, and the first Activated event sizes the grid
' columns once the data is there. OK rebuilds the list from the ticked rows, calls
' My.Settings.Save and closes the form with DialogResult OK.
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Globals.Functions

Public Class frmCategoryPicker

    Private Sub frmCategoryPicker_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        ' A Static local keeps its value between calls for this form instance, so column widths
        ' are set only on the first activation.
        Static Activated As Boolean
        If Not Activated Then
            Activated = True
            dgvCategories.SetColumnWidths(False)
        End If

    End Sub

#Region " Form Variables "
    Private intBuildingID As Integer

#End Region 'Form Variables

#Region " Form Load "

    Private Sub frmCategoryPicker_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        FillForm()

    End Sub

#End Region 'Form Load

#Region " Events "
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        SaveAndClose()

    End Sub
#End Region 'Events

#Region " Initialize "

    Public Sub New(ByVal intBuilding As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        intBuildingID = intBuilding

    End Sub

#End Region 'Initialize

#Region " Functions "
    Private Sub FillForm()

        Try
            dgvCategories.DataSource = TELLERA.Common.List.BuildingCategories(intBuildingID, True, True, True, False, False, False, False, True, False)
            For Each dgrCategory As DataGridViewRow In dgvCategories.Rows
                ' An empty list counts as every category managed, so on first use every row starts
                ' ticked.
                If (Variables.TELLERAUser.ManageServicesCategories.Contains(CInt(dgrCategory.Cells("ID").Value))) Or (Variables.TELLERAUser.ManageServicesCategories.Count = 0) Then
                    dgrCategory.Cells("Checked").Value = True
                End If
            Next

        Catch exError As Exception
            ErrorHandler(exError)
        End Try

    End Sub

    Private Sub SaveAndClose()

        Try
            ' The list is cleared and refilled from the grid. If no box is ticked it stays empty,
            ' and the next FillForm then ticks every row.
            Variables.TELLERAUser.ManageServicesCategories.Clear()

            For Each dgrCategory As DataGridViewRow In dgvCategories.Rows
                ' EditedFormattedValue also picks up a checkbox the user has just toggled whose
                ' edit is not yet committed to the cell.
                If CBool(dgrCategory.Cells("Checked").EditedFormattedValue) Then
                    Variables.TELLERAUser.ManageServicesCategories.Add(CInt(dgrCategory.Cells("ID").Value))
                End If
            Next

            My.Settings.Save()

            DialogResult = Windows.Forms.DialogResult.OK

            Close()

        Catch exError As Exception
            ErrorHandler(exError)
        End Try

    End Sub
#End Region 'Functions

End Class
