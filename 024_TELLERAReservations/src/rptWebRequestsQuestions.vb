''' <summary>
''' Declares a report class that defines no members or event handlers.
''' </summary>
Public Class rptWebRequestsQuestions

End Class
