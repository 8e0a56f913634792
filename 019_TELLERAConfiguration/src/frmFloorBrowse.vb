Imports TELLERA.Common.BaseObjects

Public Class frmFloorBrowse

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

#Region " Protected Overrides Methods "

    Protected Overrides Function EditItem() As Boolean

        TELLERAObject = New Floor()
        ' The edit form opens only when MyBase.EditItem returns True.
        If MyBase.EditItem Then
            OpenItem(New frmFloorEdit(CType(Me.TELLERAObject, Floor)))
        End If
    End Function

    Protected Overrides Sub NewItem()

        ' A new Floor goes straight to the edit form; TELLERAObject is not assigned here.
        OpenItem(New frmFloorEdit(New Floor()))
    End Sub

    Protected Overrides Sub SetObjects()
        MyBase.SetObjects()
        TELLERAObject = New Floor()
        Project = 0
        ListType = "Floors"
        HideViewOptions = True
    End Sub

    Protected Overrides Function GetReportData() As DataView

        Return TELLERA.Common.ReportData.Floors
    End Function

    Protected Overrides Function GetListData() As DataView
        Dim dv As DataView = TELLERA.Common.List.Floors(False, False, -1)
        ' The list is shown ordered by the Description column.
        dv.Sort = "Description"
        Return dv
    End Function

#End Region

End Class
