''' <summary>
''' Holds a single Date value behind a read/write property, with no validation or conversion.
''' </summary>
Public Class DateSelected
    Private dteDateSelected As Date
    Public Property DateSelected() As Date
        Get
            Return dteDateSelected
        End Get
        Set(ByVal Value As Date)
            dteDateSelected = Value
        End Set
    End Property

End Class
