''' <summary>
''' Node captioned "User Defined Fields" whose image stays at index 7 whether the node is selected
''' or not.
''' </summary>
Public Class GroupUserDefinedFieldNode
    Inherits GroupNavigatorNode

    ''' <summary>
    ''' constructor
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        MyBase.New()

        Text = "User Defined Fields"
        ImageIndex = 7
        SelectedImageIndex = ImageIndex
    End Sub

End Class
