''' <summary>
''' Records an enrollment count against a course-dates ID and a cross-list parent ID.
''' </summary>
Public Class SpecialEnrollment
    Property CourseDatesId As Integer
    Property CrossListParentId As Integer
    Property Enrollment As Integer

End Class
