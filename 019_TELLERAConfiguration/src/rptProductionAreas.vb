''' <summary>
''' A category's production areas (title: category and report name), printed from ReportData.ProductionAreas.
''' </summary>
Public Class rptProductionAreas
    Inherits TELLERA.Common.BaseObjects.ColumnListReport

    Public Sub New()
        MyBase.New("Production Areas")
    End Sub

End Class
