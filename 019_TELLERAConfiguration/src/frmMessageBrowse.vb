Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Data
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Globals
Imports TELLERA.Common.LocalData
Imports TELLERA.Common.DataAccess

Public Class frmMessageBrowse

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

#Region " Control Set Up "
    Protected Overrides Sub SetObjects()
        ' The base runs first, so the values below override whatever it sets for these properties.
        MyBase.SetObjects()

        Me.TELLERAObject = New Message
        Me.Project = BrowseForm.BrowseProject.None
        Me.ListType = "Messages"
        Me.HideViewOptions = True
    End Sub
#End Region

#Region " Browse Implementation "
    Protected Overrides Function GetListData() As DataView
        Return TELLERA.Common.List.Messages(False)
    End Function

    Protected Overrides Function GetReportData() As DataView
        Return TELLERA.Common.ReportData.Messages()
    End Function

    Protected Overrides Sub NewItem()
        ' Each new item gets a fresh Message object.
        Me.TELLERAObject = New Message
        OpenItem(New frmMessageEdit(CType(Me.TELLERAObject, Message)))
    End Sub

    Protected Overrides Function EditItem() As Boolean
        Me.TELLERAObject = New Message
        ' The edit form opens only when the base call returns True, and it gets TELLERAObject as it
        ' stands after that call.
        If MyBase.EditItem Then
            OpenItem(New frmMessageEdit(CType(Me.TELLERAObject, Message)))
        End If

    End Function

#End Region

End Class
