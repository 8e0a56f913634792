''' <summary>
''' The instructors of the instructor browse, printed from its Print button.
''' </summary>
Public Class rptInstructors
    Inherits rptCampusList

    Public Sub New()
        MyBase.New()
        ReportName = "Instructors"
    End Sub

End Class
