' Grid column whose cells are ColorCell instances.
Imports System.Windows.Forms

Public Class ColorColumn
    Inherits DataGridViewColumn

    Sub New()
        MyBase.New(New ColorCell())
    End Sub

    Public Overrides Property CellTemplate() As DataGridViewCell
        Get
            Return MyBase.CellTemplate
        End Get

        Set(ByVal value As DataGridViewCell)
            ' Accepts Nothing or a cell whose type ColorCell can be assigned to; anything else
            ' throws InvalidCastException.
            If (Not value Is Nothing) AndAlso _
                (Not value.[GetType]().IsAssignableFrom(GetType(ColorCell))) Then
                Throw New InvalidCastException("Must be a ColorCell")
            End If
            MyBase.CellTemplate = value
        End Set
    End Property

End Class
