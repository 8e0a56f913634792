' Carries one room's ids, capacity range and integer lists as plain properties with no behavior.
Imports TELLERA.Common.Constants

Public Class OptimizeRoom
    Public Property RoomId As Integer
    Public Property MinCapacity As Integer
    Public Property MaxCapacity As Integer
    Public Property BuildingId As Integer
    Public Property RoomTypeId As Integer
    ''' <summary>
    ''' Each list is created with the instance, so it starts empty, not Nothing.
    ''' </summary>
    Public Property Features As New Generic.List(Of Integer)
    Public Property Views As New Generic.List(Of Integer)
    Public Property Areas As New Generic.List(Of Integer)
    Public Property AssociatedRoomIds As New Generic.List(Of Integer)
    Public Property BuildingNumber As Integer

End Class
