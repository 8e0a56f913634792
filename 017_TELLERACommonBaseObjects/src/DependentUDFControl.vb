' Edits the value of one dependent user-defined field by showing a date, list, numeric or text
' editor that matches the field's type. SetDependentUDF copies the stored value into that editor
' and then calls SetUserDefinedField, which sets the label, hides the panels for the other types
' and wires the change handlers. GetDependentUDF writes the editor contents back into the same
' object and returns it, so SetDependentUDF must be called first. A Loading flag keeps the Updated
' event from firing while values are being loaded, so it fires only for later edits.
Imports TELLERA.Common.Globals

Public Class DependentUDFControl
	Private UDF As DependentUDF
	''' <summary>
	''' Set after the first wiring so that repeated SetDependentUDF calls do not add duplicate
	''' handlers, which would raise Updated several times for one edit.
	''' </summary>
	Private HandlersAttached As Boolean
	''' <summary>
	''' True only while SetDependentUDF runs; ValueUpdated checks it so that values set by code do
	''' not raise Updated.
	''' </summary>
	Private Loading As Boolean

	Public Sub SetDependentUDF(ByVal dependentUDF As DependentUDF)
		Try
			Me.Loading = True
			Me.UDF = dependentUDF
			' Base height; a multi-select list raises it to 180 and a multiline text field to 100.
			Me.Height = 56
			Select Case UDF.FieldType
				Case Constants.UDFFieldType.DateType
					Me.pnlDate.Visible = True
					If IsDate(Me.UDF.FieldValue) Then
						Me.calFieldValue.DateSelected = CDate(Me.UDF.FieldValue)
					End If
				Case Constants.UDFFieldType.ListOfValues
					If Me.UDF.AllowMultiSelect Then
						Me.Height = 180
						Me.dgvPicker.ColumnsVisible = 3
						Me.dgvPicker.HiddenColumns.Add(0)
						Me.dgvPicker.DataSource = List.UDFDefinitionItems(UDF.UDFTypeID, False)
						Me.pnlComboBox.Visible = False
						' The stored multi-select value is a comma-separated ID list, e.g. "3,7"
						' checks the rows whose ID cell text is "3" or "7"; the match is a string
						' comparison.
						Dim IDs As New List(Of String)(UDF.FieldValue.ToString.Split(","c))
						For Each row As DataGridViewRow In dgvPicker.Rows
							If IDs.IndexOf(row.Cells("ID").Value.ToString) > -1 Then
								row.Cells("Checked").Value = True
							End If
						Next
					Else
						Me.cboFieldValue.DataSource = List.UDFDefinitionItems(UDF.UDFTypeID, False)
						Me.pnlComboBox.Visible = True
						' An empty stored value leaves the combo with no selection instead of
						' assigning an empty SelectedValue.
						If UDF.FieldValue.ToString = String.Empty Then
							Me.cboFieldValue.SelectNothing()
						Else
							Me.cboFieldValue.SelectedValue = UDF.FieldValue
						End If
					End If
				Case Constants.UDFFieldType.NumericType
					Me.pnlNumber.Visible = True
					' An empty numeric value is loaded as -9999.
					If UDF.FieldValue.ToString = String.Empty Then
						Me.txtFieldValueNumeric.Value = -9999
					Else
						Me.txtFieldValueNumeric.Value = UDF.FieldValue
						If Me.txtFieldValueNumeric.Value = -9999 Then
							Me.txtFieldValueNumeric.Text = -9999
						End If
					End If
				Case Constants.UDFFieldType.TextType
					If UDF.Multiline Then
						Me.Height = 100
					End If
					Me.pnlText.Visible = True
					Me.txtFieldValue.Text = UDF.FieldValue
			End Select
			' Runs after the type-specific loading, while Loading is still True, so changes made
			' here do not raise Updated.
			SetUserDefinedField()
		Catch ex As System.Exception
			Functions.ErrorHandler(ex)
		Finally
			' Cleared in Finally so that later edits still raise Updated after an error has been
			' handled.
			Me.Loading = False
		End Try
	End Sub


	''' <summary>
	''' Reads from the object stored by SetDependentUDF and updates it in place rather than creating
	''' a new one.
	''' </summary>
	Public Function GetDependentUDF() As DependentUDF
		Select Case UDF.FieldType
			Case Constants.UDFFieldType.DateType
				UDF.FieldValue = Me.calFieldValue.DateSelected
			Case Constants.UDFFieldType.ListOfValues
				If UDF.AllowMultiSelect = False Then
					UDF.FieldValue = Me.cboFieldValue.CheckValueSelected
					UDF.ListDescription = Me.cboFieldValue.Text
				Else
					Dim IDs As New List(Of Integer)
					Dim Descriptions As String = String.Empty
					For Each row As DataGridViewRow In Me.dgvPicker.Rows
						' EditedFormattedValue includes a checkbox edit that has not yet been
						' committed in the current cell.
						If CBool(row.Cells("Checked").EditedFormattedValue) Then
							IDs.Add(CInt(row.Cells("ID").Value))
							Descriptions = Descriptions & row.Cells("Description").Value & vbNewLine
						End If
					Next
					' With no rows checked the value becomes -9999 with a blank description;
					' otherwise, e.g. IDs 3 and 7 give "3,7", and the descriptions are joined by
					' newlines with the trailing newline trimmed.
					If IDs.Count = 0 Then
						UDF.FieldValue = -9999
						UDF.ListDescription = String.Empty
					Else
						UDF.FieldValue = String.Join(","c, IDs.ToArray())
						UDF.ListDescription = Descriptions.TrimEnd()
					End If
				End If
			Case Constants.UDFFieldType.NumericType
				' Emptiness is taken from the text box text and stored apart from Value.
				UDF.EmptyNumericField = (Me.txtFieldValueNumeric.Text = String.Empty)
				UDF.FieldValue = Me.txtFieldValueNumeric.Value
			Case Constants.UDFFieldType.TextType
				UDF.FieldValue = Me.txtFieldValue.Text
		End Select
		Return UDF
	End Function


	Public Event Updated()


	''' <summary>
	''' Runs on load and on every resize so that the picker's last column keeps fitting the width
	''' while multi-select is shown; any error is ignored.
	''' </summary>
	Private Sub DependentUDFControl_Resize(sender As Object, e As EventArgs) Handles Me.Resize, Me.Load
		Try
			If Me.pnlMultiSelect.Visible Then
				Me.dgvPicker.SetLastColumnWidth()
			End If
		Catch ex As System.Exception

		End Try
	End Sub


	Private Sub SetUserDefinedField()
		Try
			Me.lblField.Text = Me.UDF.Description
			Select Case UDF.FieldType
				Case Constants.UDFFieldType.DateType
					Me.pnlDate.Visible = True
					Me.pnlDate.Enabled = True
					Me.pnlComboBox.Visible = False
					Me.pnlNumber.Visible = False
					Me.pnlText.Visible = False
					Me.pnlMultiSelect.Visible = False
				Case Constants.UDFFieldType.ListOfValues
					If Me.UDF.AllowMultiSelect Then
						Me.pnlMultiSelect.Visible = True
						Me.pnlMultiSelect.Enabled = True
						Me.pnlComboBox.Visible = False
						Me.pnlComboBox.Enabled = False
					Else
						Me.pnlComboBox.Visible = True
						Me.pnlComboBox.Enabled = True
						Me.pnlMultiSelect.Visible = False
						Me.pnlMultiSelect.Enabled = False
					End If
					Me.pnlDate.Visible = False
					Me.pnlNumber.Visible = False
					Me.pnlText.Visible = False
				Case Constants.UDFFieldType.NumericType
					Me.pnlNumber.Visible = True
					Me.pnlNumber.Enabled = True
					Me.pnlComboBox.Visible = False
					Me.pnlDate.Visible = False
					Me.pnlText.Visible = False
					Me.pnlMultiSelect.Visible = False
				Case Constants.UDFFieldType.TextType
					If UDF.Multiline Then
						Me.pnlText.Height = 72
						Me.txtFieldValue.AcceptsReturn = True
					Else
						Me.pnlText.Height = 24
						Me.txtFieldValue.AcceptsReturn = False
					End If
					Me.pnlText.Visible = True
					Me.pnlText.Enabled = True
					Me.pnlComboBox.Visible = False
					Me.pnlNumber.Visible = False
					Me.pnlDate.Visible = False
					Me.pnlMultiSelect.Visible = False
			End Select
			' Every editor's change or validation event goes to ValueUpdated.
			If Not Me.HandlersAttached Then
				Me.HandlersAttached = True
				AddHandler Me.calFieldValue.DateValidated, AddressOf ValueUpdated
				AddHandler Me.cboFieldValue.SelectionChangeCommitted, AddressOf ValueUpdated
				AddHandler Me.cboFieldValue.SelectedValueValidated, AddressOf ValueUpdated
				AddHandler Me.txtFieldValue.TextChanged, AddressOf ValueUpdated
				AddHandler Me.txtFieldValueNumeric.ValueValidated, AddressOf ValueUpdated
				AddHandler Me.dgvPicker.CheckChanged, AddressOf ValueUpdated
			End If
		Catch ex As System.Exception
			Functions.ErrorHandler(ex)
		End Try
	End Sub


	''' <summary>
	''' Turns any editor change into the single Updated event, except during loading.
	''' </summary>
	Private Sub ValueUpdated()
		If Me.Loading Then Return
		RaiseEvent Updated()
	End Sub

End Class
