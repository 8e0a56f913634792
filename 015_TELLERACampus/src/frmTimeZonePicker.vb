' Lists time zones in a grid and returns the chosen zone's ID and display text through TimeZoneID
' and TimeZone. Load fills the grid. OK or a double-click reads both values from the selected row,
' sets DialogResult to OK and closes. Cancel closes without setting either value.
Imports TELLERA.Common.Globals
Imports List = TELLERA.Common.List

Public Class frmTimeZonePicker

#Region "Properties"

#Region "Instance Variables"

	Private intTimeZoneID As Integer
	Private strTimeZone As String

#End Region

#Region "Property Accessors"

	Public ReadOnly Property TimeZoneID() As Integer
		Get
			TimeZoneID = intTimeZoneID
		End Get
	End Property

	Public ReadOnly Property TimeZone() As String
		Get
			TimeZone = strTimeZone
		End Get
	End Property

#End Region

#End Region

#Region "Events"

#Region "Form Events"

	Private Sub frmTimeZonePicker_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

		Call FillForm()

	End Sub

#End Region

#Region "Control Events"

	Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

		Me.Close()

	End Sub

	' OK Button
	Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click, dgvTimeZones.DoubleClick

		Call SelectTimeZone()

	End Sub

#End Region

#End Region

#Region "Methods"

#Region "Form Fill"

	Private Sub FillForm()
		Try
			dgvTimeZones.DataSource = List.TimeZones(True, False, False)

			dgvTimeZones.Columns(0).HeaderText = "Time Zone " & "(" & dgvTimeZones.Rows.Count & ")"
			If Not dgvTimeZones.ColumnsSaved Then dgvTimeZones.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
		Catch ex As Exception
			Functions.ErrorHandler(ex)
		End Try   ' Try
	End Sub

#End Region

#End Region

	Private Sub SelectTimeZone()
		Try
			If dgvTimeZones.RowSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)

			' The ID is read by position, from the cell just past the ColumnsVisible value, so it
			' depends on the grid's column layout. For example, with ColumnsVisible at 1 the ID
			' comes from cell index 2.
			intTimeZoneID = dgvTimeZones.RowSelected.Cells(dgvTimeZones.ColumnsVisible + 1).Value
			' The display text comes from the first column, the same column whose header shows the
			' row count.
			strTimeZone = dgvTimeZones.RowSelected.Cells(0).Value

			Me.DialogResult = DialogResult.OK
			Me.Close()
		Catch ex As Exception
			Functions.ErrorHandler(ex)
		End Try   ' Try
	End Sub

End Class
