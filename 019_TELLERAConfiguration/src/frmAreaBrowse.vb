' Browse form for areas, which are stored as View objects with ViewType.Area. It lists the areas,
' prints them together with their rooms, and creates, edits or deletes them, opening frmViewEdit
' for creating and editing.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports System.ComponentModel

Public Class frmAreaBrowse

	Public Sub New()
		InitializeComponent()
	End Sub

	Protected Overrides Sub SetObjects()
		MyBase.SetObjects()
		TELLERAObject = New View
        Project = BrowseProject.Configuration
        ListType = Variables.TELLERASettings.AreaTitlePlural
        HideViewOptions = True
	End Sub

	Protected Overrides Sub Print()

		Try

			Me.Cursor = Cursors.WaitCursor

			' The dataset's first table holds the areas, which become the report's main source,
			' and its second table holds the rooms, which the report receives as a separate view.
			Report = Functions.GetReport("Configuration", ReportName)

			Dim dsAreasRooms As DataSet = ReportData.Areas()
			Dim dvAreas As New DataView
			Dim dvRooms As New DataView

			dvAreas.Table = dsAreasRooms.Tables(0)
			dvRooms.Table = dsAreasRooms.Tables(1)

			' Areas are sorted by Description and rooms by BuildingDescription before the report
			' runs.
			dvAreas.Sort = "Description"
			dvRooms.Sort = "BuildingDescription"

			ReportDataSource = dvAreas
			CType(Report, rptViews).Rooms = dvRooms
			CType(Report, rptViews).Areas = True

			RunReport()

			' dispose data objects
			dsAreasRooms.Dispose()
			dvAreas.Dispose()
			dvRooms.Dispose()

		Catch ex As Exception
			Functions.ErrorHandler(ex)
		Finally
			Me.Cursor = Cursors.Default
		End Try

	End Sub

	Protected Overrides Sub NewItem()
		Try
			TELLERAObject = New View
			' A new area starts as a public view of type Area before the edit form opens.
			CType(TELLERAObject, View).ViewType = ViewType.Area
			CType(TELLERAObject, View).PublicRecord = True
			OpenItem(New frmViewEdit(CType(TELLERAObject, View)))
		Catch ex As Exception
			Functions.ErrorHandler(ex)
		End Try
	End Sub

	Protected Overrides Function EditItem() As Boolean
		TELLERAObject = New View
		If MyBase.EditItem() Then
			OpenItem(New frmViewEdit(CType(TELLERAObject, View)))
		End If
	End Function

	Protected Overrides Sub DeleteItems()

		Try

			Dim objRow As DataGridViewRow
			Dim blnSuccess As Boolean

			Me.Cursor = Cursors.WaitCursor

			' Leaves early when no row is selected, and Finally still restores the cursor.
			If Not ItemSelected() Then
				Exit Sub
			End If

			TELLERAObject = New View
			objRow = dgvBrowse.RowSelected
			' Passes the value in the selected row's cell at index ColumnsVisible, together with
			' ViewType.Area, and reloads the list only when the delete reports success.
			blnSuccess = CType(TELLERAObject, View).Delete(objRow.Cells(dgvBrowse.ColumnsVisible).Value, ViewType.Area)
			If blnSuccess Then FillList()

		Catch ex As Exception
			Functions.ErrorHandler(ex)
		Finally
			Me.Cursor = Cursors.Default
		End Try

	End Sub

    Protected Overrides Function GetListData() As DataView
        Return List.Areas()
    End Function

End Class
