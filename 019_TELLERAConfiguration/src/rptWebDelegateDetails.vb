''' <summary>
''' Declares a public class that adds no members or behaviour of its own.
''' </summary>
Public Class rptWebDelegateDetails

End Class
