''' <summary>
''' Pairs a parent ID with a child ID and holds no logic.
''' </summary>
Public Class SiblingCrossListing
    Property ParentID as Integer
    Property ChildID as Integer
End Class
