''' <summary>
''' A resource's selections (title: resource and report name), printed by frmResourceGroupBrowse from ReportData.ResourceGroups.
''' </summary>
Public Class rptResourceGroups
    Inherits TELLERA.Common.BaseObjects.ColumnListReport

    Public Sub New()
        MyBase.New("Selections")
    End Sub

End Class
