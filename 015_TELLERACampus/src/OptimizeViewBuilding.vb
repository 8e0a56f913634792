''' <summary>
''' Links a view ID to a building ID, tagged with a view type.
''' </summary>
Public Class OptimizeViewBuilding
    Property ViewId As Integer
    Property BuildingId As Integer
    Property ViewType As Common.Constants.BuildingViewType
End Class
