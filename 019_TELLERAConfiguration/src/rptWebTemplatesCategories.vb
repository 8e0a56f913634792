''' <summary>
''' The categories of each process template, printed by frmWebTemplateBrowse from ReportData.WebTemplatesCategories.
''' </summary>
Public Class rptWebTemplatesCategories
    Inherits TELLERA.Common.BaseObjects.ColumnListReport

    Public Sub New()
        MyBase.New("Process Template Categories")
    End Sub

End Class
