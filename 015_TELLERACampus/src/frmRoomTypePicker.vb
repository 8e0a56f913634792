' Lists room types in a grid and returns the chosen type's ID through RoomTypeID. Load fills the
' grid. OK or a double-click on the grid reads the selected row's ID column, sets DialogResult to
' OK and closes. Cancel closes without setting DialogResult, so callers should check for OK before
' reading RoomTypeID.
Imports TELLERA.Common.Globals
Imports List = TELLERA.Common.List

Public Class frmRoomTypePicker

#Region "Properties"

#Region "Instance Variables"

	Private intRoomTypeID As Integer

#End Region

#Region "Property Accessors"

	Public ReadOnly Property RoomTypeID() As Integer
		Get
			RoomTypeID = intRoomTypeID
		End Get
	End Property

#End Region

#End Region

#Region "Events"

#Region "Form Events"

	' Load Form
	Private Sub frmRoomTypePicker_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

		Call FillForm()

	End Sub

#End Region

#Region "Control Events"

	' OK Button
	Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click, dgvRoomTypes.DoubleClick

		Call SelectRoomType()

	End Sub

	' Cancel Button
	Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

		Me.Close()

	End Sub

#End Region

#End Region

#Region "Methods"

	' Fill Form Controls
	Private Sub FillForm()
		Try
			Text = Variables.TELLERASettings.RoomTitleSingular & " Type Picker"

			' Datagridview
			dgvRoomTypes.DataSource = List.RoomTypes(False, False)

			' The header shows the row count, e.g. with 12 room types it reads "<singular room
			' title> Type (12)".
			dgvRoomTypes.Columns(0).HeaderText = Variables.TELLERASettings.RoomTitleSingular & " Type " & "(" & dgvRoomTypes.Rows.Count & ")"
			' Auto-size only when ColumnsSaved is False, so saved column widths are kept.
			If Not dgvRoomTypes.ColumnsSaved Then dgvRoomTypes.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
		Catch ex As Exception
			Functions.ErrorHandler(ex)
		End Try   ' Try
	End Sub

	' Select Room Type
	Private Sub SelectRoomType()
		Try
			' Without a selection the exception goes to ErrorHandler and Close is never reached,
			' so the form stays open for another pick.
			If dgvRoomTypes.RowSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)

			intRoomTypeID = dgvRoomTypes.RowSelected.Cells("ID").Value

			Me.DialogResult = DialogResult.OK
			Me.Close()
		Catch ex As Exception
			Functions.ErrorHandler(ex)
		End Try   ' Try
	End Sub

#End Region

End Class
