' Browses web app menus, supplying list and report data and opening a WebMenu edit form, each time
' on a newly created WebMenu.
Imports TELLERA.Common.BaseObjects
Public Class frmWebMenuBrowse
	Inherits TELLERA.Common.BaseObjects.BrowseForm

	Public Sub New()

		' This call is required by the Windows Form Designer.
		InitializeComponent()

		' Add any initialization after the InitializeComponent() call.

	End Sub

#Region "Methods"
	Protected Overrides Sub SetObjects()
		MyBase.SetObjects()
        TELLERAObject = New WebMenu
		Project = BrowseProject.WebMenu
		ListType = "Web App Menus"
		HideViewOptions = True
	End Sub

	Protected Overrides Function GetListData() As System.Data.DataView
		Return Common.List.WebMenus(False)
	End Function

	Protected Overrides Function GetReportData() As DataView
		Return Common.ReportData.WebMenus()
	End Function

	Protected Overrides Function EditItem() As Boolean
        TELLERAObject = New WebMenu
		' The edit form opens only when the base EditItem returns True.
		If MyBase.EditItem Then
			OpenItem(New frmWebMenuEdit(CType(TELLERAObject, WebMenu)))
		End If
	End Function

	Protected Overrides Sub NewItem()
        TELLERAObject = New WebMenu
        ' No base check runs here, so the editor always opens on a new WebMenu.
        OpenItem(New frmWebMenuEdit(CType(TELLERAObject, WebMenu)))
    End Sub

#End Region
End Class
