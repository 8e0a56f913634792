''' <summary>
''' The floor plan diagram list that frmFloorPlanDiagramBrowse prints (the Configuration menu names it) from ReportData.FloorPlanDiagrams.
''' </summary>
Public Class rptFloorPlanDiagrams
    Inherits TELLERA.Common.BaseObjects.ColumnListReport

    Public Sub New()
        MyBase.New("Floor Plan Diagrams")
    End Sub

End Class
