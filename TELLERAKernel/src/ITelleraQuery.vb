''' <summary>
''' Marks the request dtos that describe a query of the program's data (021's list requests).
''' </summary>
Public Interface ITelleraQuery
End Interface
