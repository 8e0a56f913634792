''' <summary>
''' Node captioned "Everyday Users" whose image stays at index 12 whether the node is selected or
''' not.
''' </summary>
Public Class GroupWebUserNode
    Inherits GroupNavigatorNode

    ''' <summary>
    ''' constructor
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        MyBase.New()

        Text = "Everyday Users"
        ImageIndex = 12
        SelectedImageIndex = ImageIndex
    End Sub

End Class
