' Edit form for one ProductionItem, titled by its category until a description appears.
' SetFieldDataSources fills the production area list for the item's category, FillForm loads the
' description and area into the controls, and GetFieldValues writes them back. Each override calls
' the base EditForm step first.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals

Public Class frmProductionItemEdit
    Inherits EditForm

    Public Sub New(ByVal objProductionItem As ProductionItem, ByVal strCategory As String)
        MyBase.New(objProductionItem)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Me.Text = strCategory & " Production Item"
    End Sub

    Private Sub txtDescription_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescription.TextChanged
        Try
            ' This replaces the category title set in the constructor, including when FillForm
            ' assigns the stored description.
            Me.Text = txtDescription.Text
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Protected Overrides Sub FillForm()
        Try
            Cursor = Cursors.WaitCursor
            MyBase.FillForm()

            Dim objProductionItem As ProductionItem = DirectCast(TELLERAObject, ProductionItem)
            txtDescription.Text = objProductionItem.Description
            cboProductionArea.SelectedValue = objProductionItem.ProductionAreaID
            ' ResourceID is tested as a Boolean, so any nonzero value locks the description
            ' against editing.
            If objProductionItem.ResourceID Then
                txtDescription.Enabled = False
            End If

            AddSpellCheckControls(txtDescription)

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Protected Overrides Sub GetFieldValues()
        MyBase.GetFieldValues()
        Dim objProductionItem As ProductionItem = DirectCast(TELLERAObject, ProductionItem)

        'Gen
        objProductionItem.Description = txtDescription.Text
        objProductionItem.ProductionAreaID = cboProductionArea.CheckValueSelected
    End Sub

    Protected Overrides Sub SetFieldDataSources()
        MyBase.SetFieldDataSources()

        Dim objProductionItem As ProductionItem = DirectCast(TELLERAObject, ProductionItem)

        ' The list is limited to the item's category, and the current ProductionAreaID is passed
        ' along with it.
        cboProductionArea.DataSource = Common.List.ProductionAreas(objProductionItem.CategoryID, True, False, objProductionItem.ProductionAreaID)
    End Sub

End Class
