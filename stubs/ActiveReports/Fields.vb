' Stands in for ActiveReports (DataDynamics): the report's Fields, holding the current row's values
' while the report runs (loaded from the data source, or set by a FetchData handler).

Imports System.Collections.ObjectModel

Namespace DataDynamics.ActiveReports

    Public Class Field
        Public Sub New(name As String)
            Me.Name = name
        End Sub

        Public ReadOnly Property Name As String
        Public Property Value As Object
    End Class

    Public Class FieldCollection
        Inherits KeyedCollection(Of String, Field)

        Public Sub New()
            MyBase.New(StringComparer.OrdinalIgnoreCase)
        End Sub

        Protected Overrides Function GetKeyForItem(item As Field) As String
            Return item.Name
        End Function

        ''' <summary>The field of that name; a field that does not exist yet is added, without a value.</summary>
        Default Public Overloads ReadOnly Property Item(name As String) As Field
            Get
                If Not Contains(name) Then Add(New Field(name))
                Return MyBase.Item(name)
            End Get
        End Property
    End Class

End Namespace
