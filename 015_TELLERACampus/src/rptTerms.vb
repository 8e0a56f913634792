''' <summary>
''' The terms of a domain listed in the term browse, printed from its Print button.
''' </summary>
Public Class rptTerms
    Inherits rptCampusList

    Public Sub New()
        MyBase.New()
        ReportName = "Terms"
    End Sub

End Class
