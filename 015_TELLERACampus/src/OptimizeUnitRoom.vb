''' <summary>
''' Pairs one academic unit ID with one room ID, holding no logic.
''' </summary>
Public Class OptimizeUnitRoom
    Property AcademicUnitId As Integer
    Property RoomId As Integer
End Class
