''' <summary>
''' The academic user templates that the academic template browser prints
''' (tellera_RPT_List_UserAcademicTemplates), sorted by description.
''' </summary>
Public Class rptUserAcademicTemplates
    Inherits TELLERA.Common.BaseObjects.ColumnListReport

    Public Sub New()
        MyBase.New("Academic User Templates")
    End Sub
End Class
