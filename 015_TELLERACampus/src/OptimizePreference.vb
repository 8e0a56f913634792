''' <summary>
''' One room preference of a course date: its type, the id it names (building, room, room type,
''' feature...) and whether it is required.
''' </summary>
Public Class OptimizePreference
    Public Property CourseDatesID As Integer
    Public Property PreferenceType As Common.Constants.CampusPreferenceType
    Public Property PreferenceValue As Integer
    Public Property Required As Boolean
    Public Property BuildingPreferenceType As Common.Constants.BuildingViewType
End Class
