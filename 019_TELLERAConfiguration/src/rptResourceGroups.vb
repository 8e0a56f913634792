''' <summary>
''' A resource's selections (title: resource and report name), printed by frmResourceGroupBrowse from ReportData.ResourceGroups.
''' </summary>
Public Class rptResourceGroups
    Inherits ListReport

    Public Sub New()
        MyBase.New("Selections")
    End Sub

End Class
