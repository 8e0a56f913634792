''' <summary>
''' Shared helpers that switch column sorting off or on for every column of a WinForms DataGridView
''' or a DevExpress GridView, alongside the inherited global functions.
''' </summary>
Public Class Functions
	Inherits TELLERA.Common.Globals.Functions

	''' <summary>
	''' Loops by index over the columns, so a grid with no columns runs zero times (0 To -1).
	''' </summary>
	Public Shared Sub DisableSort(ByRef dgv As DataGridView)
		Dim intCount As Integer
		For intCount = 0 To dgv.Columns.Count - 1
			dgv.Columns(intCount).SortMode = Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Next
	End Sub

	Public Shared Sub DisableSort(ByRef dgv As DevExpress.XtraGrid.Views.Grid.GridView)
		Dim intCount As Integer
		For intCount = 0 To dgv.Columns.Count - 1
			dgv.Columns(intCount).OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
		Next
	End Sub

	Public Shared Sub EnableSort(ByRef dgv As DevExpress.XtraGrid.Views.Grid.GridView)
		Dim intCount As Integer
		For intCount = 0 To dgv.Columns.Count - 1
			dgv.Columns(intCount).OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
		Next
	End Sub

End Class
