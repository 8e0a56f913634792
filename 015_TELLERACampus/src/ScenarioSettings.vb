''' <summary>
''' Gathers a scenario's tuning values: integer weights for instructor, back-to-back, time-block
''' conformance, class-size, same-room, building, room and date factors, some paired with Include or
''' IgnoreRequirements flags, plus a back-to-back gap in minutes and further switches.
''' FeatureWeights and RoomTypeWeights start as empty lists, so entries can be added without a null
''' check.
''' </summary>
Public Class ScenarioSettings
    Public Property InstructorImportanceWeight As Integer
    Public Property InstructorBackToBackWeight As Integer
    Public Property InstructorBackToBackInclude As Boolean
    Public Property TimeBlockConformanceWeight As Integer
    Public Property ClassSizeWeight As Integer
    Public Property SameRoomWeight As Integer
    Public Property SameRoomInclude As Boolean
    Public Property BuildingWeight As Integer
    Public Property BuildingInclude As Boolean
    Public Property RoomWeight As Integer
    Public Property RoomInclude As Boolean
    Public Property DateWeight As Integer
    Public Property BuildingIgnoreRequirements As Boolean
    Public Property RoomIgnoreRequirements As Boolean
    Public Property ElevateSISRoomMatchesRoomRequired As Boolean
    Public Property BackToBackGapMinutes As Integer
    Public Property BoostRequirementWeights As Boolean
    Public Property IncludeEventBookings As Boolean
    Public Property FeatureWeights As New List(Of FeatureWeight)
    Public Property RoomTypeWeights As New List(Of RoomTypeWeight)
End Class
