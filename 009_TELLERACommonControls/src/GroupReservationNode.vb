''' <summary>
''' Node captioned "Reservations" whose image stays at index 8 whether the node is selected or not.
''' </summary>
Public Class GroupReservationNode
    Inherits GroupNavigatorNode

    ''' <summary>
    ''' constructor
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        MyBase.New()

        Text = "Reservations"
        ImageIndex = 8
        SelectedImageIndex = ImageIndex
    End Sub

End Class
