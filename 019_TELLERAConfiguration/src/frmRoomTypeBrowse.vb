' Lists room types for the configuration area, titled from the room singular title plus " Types"
' and with the view options hidden. List rows and report rows come from shared Common queries. New
' and edit both open frmRoomTypeEdit on a fresh RoomType. For edit, the form opens only when the
' base EditItem returns True.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Globals
Imports TELLERA.Common

Public Class frmRoomTypeBrowse

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    Protected Overrides Sub SetObjects()
        MyBase.SetObjects()
        Me.TELLERAObject = New RoomType
        Me.Project = BrowseProject.Configuration
        Me.ListType = TELLERASettings.RoomTitleSingular & " Types"
        Me.HideViewOptions = True
    End Sub

    Protected Overrides Function GetListData() As System.Data.DataView
        Return Common.List.RoomTypes(False, False)
    End Function

    Protected Overrides Function GetReportData() As System.Data.DataView
        Return Common.ReportData.RoomTypes()
    End Function

    Protected Overrides Sub NewItem()
        Me.TELLERAObject = New RoomType
        Call OpenItem(New frmRoomTypeEdit(DirectCast(Me.TELLERAObject, RoomType)))
    End Sub

    ''' <summary>
    ''' A fresh RoomType is assigned before MyBase.EditItem, so the base routine works on a new
    ''' instance before the edit form receives it.
    ''' </summary>
    Protected Overrides Function EditItem() As Boolean
        Me.TELLERAObject = New RoomType
        If MyBase.EditItem Then
            Call OpenItem(New frmRoomTypeEdit(DirectCast(Me.TELLERAObject, RoomType)))
        End If
    End Function

    Protected Overrides Sub DeleteItems()
        MyBase.DeleteItems()
    End Sub

End Class
