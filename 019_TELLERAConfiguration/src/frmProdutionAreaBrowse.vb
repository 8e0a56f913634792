' Browse form listing the production areas of one parent category, identified by TELLERAParentID.
' The list, the report and new items are all scoped to that parent, and the active and inactive
' check boxes filter both the list and the printed data. Editing and adding both open
' frmProductionAreaEdit with the cached category description.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Partial Public Class frmProdutionAreaBrowse

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region " Member Variables"

    Private strCategory As String

#End Region
    ''' <summary>
    ''' The category is loaded once from TELLERAParentID. Its description titles the list and is
    ''' reused by Print and the edit forms.
    ''' </summary>
    Protected Overrides Sub SetObjects()
        MyBase.SetObjects()
        TELLERAObject = New ProductionArea
        Project = BrowseProject.Configuration
        Dim objCategory As New Category
        objCategory.Load(TELLERAParentID)
        strCategory = objCategory.Description
        ListType = "Production Areas (" + strCategory + ")"
    End Sub

    Protected Overrides Sub Print()
        Try
            Cursor = Cursors.WaitCursor
            Report = Functions.GetReport("Configuration", ReportName)
            CType(Report, rptProductionAreas).Category = strCategory
            ReportDataSource = ReportData.ProductionAreas(TELLERAParentID, chkActive.Checked, chkInactive.Checked)
            RunReport()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            ' Runs in Finally so the wait cursor is cleared even when the report fails.
            Cursor = Cursors.Default
        End Try
    End Sub

    Protected Overrides Function EditItem() As Boolean
        ' A new ProductionArea is assigned before the base call so each edit starts from a fresh
        ' object.
        TELLERAObject = New ProductionArea
        If MyBase.EditItem() Then
            OpenItem(New frmProductionAreaEdit(CType(TELLERAObject, ProductionArea), strCategory))
            ' When the base EditItem returns False, no form opens and the function returns its
            ' default False.
            EditItem = True
        End If
    End Function

    Protected Overrides Sub NewItem()
        Try
            TELLERAObject = New ProductionArea
            ' Ties the new area to the category being browsed.
            CType(TELLERAObject, ProductionArea).CategoryID = TELLERAParentID
            OpenItem(New frmProductionAreaEdit(CType(TELLERAObject, ProductionArea), strCategory))
        Catch ex As System.Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Protected Overrides Function GetListData() As System.Data.DataView
        GetListData = List.ProductionAreas(TELLERAParentID, False, False, chkActive.Checked, chkInactive.Checked)
    End Function

End Class
