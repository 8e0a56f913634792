''' <summary>
''' Associates a grouping ID with an integer rank and holds no logic.
''' </summary>
Public Class SameRoomRank
    Property GroupingId As Integer
    Property Rank As Integer
End Class
