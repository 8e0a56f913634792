''' <summary>
''' The course types of the course type browse, printed from its Print button.
''' </summary>
Public Class rptCourseTypes
    Inherits rptCampusList

    Public Sub New()
        MyBase.New()
        ReportName = "Course Types"
    End Sub

End Class
