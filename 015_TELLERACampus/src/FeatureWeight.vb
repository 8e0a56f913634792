''' <summary>
''' Settings for one room feature in a scenario. Include, Weight and IgnoreRequirements start as
''' False, 0 and False.
''' </summary>
Public Class FeatureWeight
    Public Property FeatureID As Integer
    Public Property Include As Boolean
    Public Property Weight As Integer
    Public Property IgnoreRequirements As Boolean
End Class
