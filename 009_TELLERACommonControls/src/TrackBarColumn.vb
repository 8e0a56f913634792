' Defines a grid column whose cells are TrackBarCell instances, starting from a TrackBarCell
' template; the CellTemplate setter throws InvalidCastException for a template that fails its type
' check, while Nothing passes unchecked.
Imports System.Windows.Forms

Public Class TrackBarColumn
    Inherits DataGridViewColumn

    Public Sub New()
        MyBase.New(New TrackBarCell)
    End Sub

    Public Overrides Property CellTemplate() As DataGridViewCell
        Get
            Return MyBase.CellTemplate
        End Get
        Set(ByVal value As DataGridViewCell)
            If Not (value) Is Nothing AndAlso _
                Not value.GetType.IsAssignableFrom(GetType(TrackBarCell)) Then
                Throw New InvalidCastException("Must be a TrackBarCell")
            End If
            MyBase.CellTemplate = value
        End Set
    End Property

End Class
