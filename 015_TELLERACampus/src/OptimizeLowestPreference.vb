''' <summary>
''' The preference to give up next: the course date it belongs to, the kind of weight it carries
''' and, for room types and features, the id.
''' </summary>
Public Class OptimizeLowestPreference
    Public Property CourseDatesId As Integer
    Public Property WeightType As Common.Constants.CampusWeightType
    Public Property EntityId As Integer
End Class
