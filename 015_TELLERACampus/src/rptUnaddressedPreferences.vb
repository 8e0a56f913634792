''' <summary>
''' Unmet preferences by course: the by-unit report's detail, met and unmet preference lists without
''' its unit grouping, so the courses follow one another in the order the rows come.
''' </summary>
Public Class rptUnaddressedPreferences
    Inherits rptUnaddressedPreferencesByUnit

    Public Sub New()
        MyBase.New()
        Me.Sections.Remove(Me.Sections("ghUnit"))
        Me.Sections.Remove(Me.Sections("gfUnit"))
    End Sub

End Class
