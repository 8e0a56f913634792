''' <summary>
''' The process template list that frmWebTemplateBrowse prints from ReportData.WebTemplates.
''' </summary>
Public Class rptWebTemplates
    Inherits ListReport

    Public Sub New()
        MyBase.New("Process Templates")
    End Sub

End Class
