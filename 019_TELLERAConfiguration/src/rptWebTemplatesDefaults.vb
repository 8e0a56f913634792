''' <summary>
''' The defaults of each process template, printed by frmWebTemplateBrowse from ReportData.WebTemplatesDefaults.
''' </summary>
Public Class rptWebTemplatesDefaults
    Inherits ListReport

    Public Sub New()
        MyBase.New("Process Template Defaults")
    End Sub

End Class
