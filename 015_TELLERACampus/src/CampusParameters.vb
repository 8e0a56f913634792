''' <summary>
''' The campus-wide optimizer settings: class size limits and their weights, the setup type used
''' for room capacities, whether rooms are locked to their units and whether shared-space
''' enrollment is added up.
''' </summary>
Public Class CampusParameters
    Public Property SmallClassSize As Integer
    Public Property LargeClassSize As Integer
    Public Property SmallClassSizeWeight As Integer
    Public Property LargeClassSizeWeight As Integer
    Public Property SetupTypeID As Integer
    Public Property LockUnitRooms As Boolean
    Public Property AccumulateSharedSpaceEnrollment As Boolean
End Class
