''' <summary>
''' The user templates that the template browser prints (tellera_RPT_List_UserTemplates), sorted by description.
''' </summary>
Public Class rptUserTemplates
    Inherits TELLERA.Common.BaseObjects.ColumnListReport

    Public Sub New()
        MyBase.New("User Templates")
    End Sub
End Class
