''' <summary>
''' GroupNavigatorNode type that the ParentNode setter never gives a BlankNode placeholder.
''' </summary>
Public Class GroupBlankNode
    Inherits GroupNavigatorNode


End Class
