Imports TELLERA.Common.BaseObjects

Public Class frmFeatureBrowse

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

#Region " Protected Overrides "
    Protected Overrides Sub SetObjects()
        MyBase.SetObjects()
        TELLERAObject = New Feature()
        Project = 0
        ListType = "Features"
        HideViewOptions = True
    End Sub
    Protected Overrides Function GetListData() As DataView

        Return TELLERA.Common.List.Features
    End Function
    Protected Overrides Function GetReportData() As DataView

        Return TELLERA.Common.ReportData.Features
    End Function
    Protected Overrides Function EditItem() As Boolean

        ' TELLERAObject is replaced before MyBase.EditItem, and the edit form opens only when that
        ' call returns True, receiving the object as it stands afterwards.
        TELLERAObject = New Feature()
        If MyBase.EditItem Then
            OpenItem(New frmFeatureEdit(CType(Me.TELLERAObject, Feature)))
        End If
    End Function
    Protected Overrides Sub NewItem()

        ' Each new item starts from a new Feature, which is also kept in TELLERAObject.
        TELLERAObject = New Feature()
        OpenItem(New frmFeatureEdit(CType(Me.TELLERAObject, Feature)))
    End Sub
#End Region

End Class
