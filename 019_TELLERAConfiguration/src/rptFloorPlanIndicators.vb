''' <summary>
''' The floor plan indicator list that frmFloorPlanIndicatorBrowse prints (the Configuration menu names it) from ReportData.FloorPlanIndicators.
''' </summary>
Public Class rptFloorPlanIndicators
    Inherits TELLERA.Common.BaseObjects.ColumnListReport

    Public Sub New()
        MyBase.New("Floor Plan Indicators")
    End Sub

End Class
