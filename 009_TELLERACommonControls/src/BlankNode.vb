''' <summary>
''' Placeholder child of a parent node that is not yet expanded, so the tree shows an expand sign.
''' Setting ParentNode on this type adds no placeholder child.
''' </summary>
Public Class BlankNode
    Inherits NavigatorNode


End Class
