''' <summary>
''' The floor plan indicator list that frmFloorPlanIndicatorBrowse prints (the Configuration menu names it) from ReportData.FloorPlanIndicators.
''' </summary>
Public Class rptFloorPlanIndicators
    Inherits ListReport

    Public Sub New()
        MyBase.New("Floor Plan Indicators")
    End Sub

End Class
