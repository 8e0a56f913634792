''' <summary>
''' The defaults of each process template, printed by frmWebTemplateBrowse from ReportData.WebTemplatesDefaults.
''' </summary>
Public Class rptWebTemplatesDefaults
    Inherits TELLERA.Common.BaseObjects.ColumnListReport

    Public Sub New()
        MyBase.New("Process Template Defaults")
    End Sub

End Class
