''' <summary>
''' The domain term a scenario belongs to: its ids, its time block template and whether actual
''' enrollment is counted instead of capacity.
''' </summary>
Public Class DomainTermSettings
    Public Property DomainTermID As Integer
    Public Property DomainID As Integer
    Public Property UseActualCount As Boolean
    Public Property TimeBlockTemplateID As Integer
End Class
