''' <summary>
''' The process template list that frmWebTemplateBrowse prints from ReportData.WebTemplates.
''' </summary>
Public Class rptWebTemplates
    Inherits TELLERA.Common.BaseObjects.ColumnListReport

    Public Sub New()
        MyBase.New("Process Templates")
    End Sub

End Class
