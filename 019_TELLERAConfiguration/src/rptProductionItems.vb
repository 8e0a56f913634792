''' <summary>
''' A category's production items (title: category and report name), printed by frmProdutionItemBrowse.
''' </summary>
Public Class rptProductionItems
    Inherits TELLERA.Common.BaseObjects.ColumnListReport

    Public Sub New()
        MyBase.New("Production Items")
    End Sub

End Class
