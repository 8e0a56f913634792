' Keeps one floor plan indicator record, made of a description and two images, in step with the
' database through a single stored procedure whose action is chosen by the @EditType parameter.
' Load fills the private structure and also fetches the procedure's column schema into Columns,
' which Validated walks to apply per-column rules. Save validates, reads any pending image files
' from disk into the byte arrays, then sends every value with ChangeCounter, and treats a zero
' result as a concurrent-edit conflict. Delete asks the user to confirm before calling the
' procedure.
Imports TELLERA.Common.Globals

Public Class FloorPlanIndicator
	Inherits TELLERA.Common.BaseObjects.TELLERAObject

	''' <summary>
	''' The byte arrays are what gets stored and returned; the path fields only queue a file to be
	''' read into them at save time.
	''' </summary>
	Private Structure stcFloorPlanIndicator
		Public Description As String
		Public ImagePath As String
		Public Image As Byte()
		Public SecondaryImagePath As String
		Public SecondaryImage As Byte()
	End Structure

	Private stcCurrentFloorPlanIndicator As New stcFloorPlanIndicator
	Private dac As Common.DataAccessComponent

	Public Property Description() As String
		Get
			Return stcCurrentFloorPlanIndicator.Description
		End Get
		Set(ByVal Value As String)
			stcCurrentFloorPlanIndicator.Description = Value
		End Set
	End Property

	''' <summary>
	''' Write-only, because the file is not read here but in Save, which then replaces Image with
	''' the file's bytes.
	''' </summary>
	Public WriteOnly Property ImagePath() As String
		Set(ByVal Value As String)
			stcCurrentFloorPlanIndicator.ImagePath = Value
		End Set
	End Property

	Public Property Image() As Byte()
		Get
			Return stcCurrentFloorPlanIndicator.Image
		End Get
		Set(ByVal Value As Byte())
			stcCurrentFloorPlanIndicator.Image = Value
		End Set
	End Property

	Public WriteOnly Property SecondaryImagePath() As String
		Set(ByVal Value As String)
			stcCurrentFloorPlanIndicator.SecondaryImagePath = Value
		End Set
	End Property

	Public Property SecondaryImage() As Byte()
		Get
			Return stcCurrentFloorPlanIndicator.SecondaryImage
		End Get
		Set(ByVal Value As Byte())
			stcCurrentFloorPlanIndicator.SecondaryImage = Value
		End Set
	End Property

	Public Sub New()

		MyBase.New("Floor Plan Indicator", "tellera_CFG_FloorPlanIndicator_Edit")
		' New records start out active until a Load or the caller changes it.
		MyBase.Active = True

	End Sub

	Public Overrides Sub Load(ByVal intFloorPlanIndicatorID As Integer)

		Dim Parameters As SqlClient.SqlParameterCollection
		Dim MyRows As DataTableReader

		dac = New Common.DataAccessComponent

		Parameters = dac.ParameterCollection
		With Parameters
			' EditType View asks the shared procedure for the single record with this ID.
			.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.View
			.Add("@ID", SqlDbType.Int).Value = intFloorPlanIndicatorID
		End With

		MyRows = dac.ExecuteReader(MyBase.StoredProcedure, Parameters)
		' The schema rows supply the ColumnName, AllowDBNull and ColumnSize values that Validated
		' checks against.
		MyBase.Columns = dac.GetSchemaTable(MyBase.StoredProcedure, Parameters)

		' When no row matches, the fields and ID keep whatever values they had before.
		If MyRows.Read Then
			MyBase.ID = CType(MyRows("ID"), Integer)
			stcCurrentFloorPlanIndicator.Description = CType(MyRows("Description"), String)
			stcCurrentFloorPlanIndicator.Image = GetStoredFile(MyRows("Image"))
			stcCurrentFloorPlanIndicator.SecondaryImage = GetStoredFile(MyRows("SecondaryImage"))
			MyBase.Active = CType(MyRows("Active"), Boolean)
			MyBase.DateAdded = MyRows("DateAdded")
			MyBase.AddedBy = CType(MyRows("AddedBy"), String)
			MyBase.DateChanged = MyRows("DateChanged")
			MyBase.ChangedBy = MyRows("ChangedBy")
			MyBase.ChangeCounter = CType(MyRows("ChangeCounter"), Integer)
		End If

		MyRows.Close()
		dac.Dispose()
		dac = Nothing
		Parameters = Nothing
		MyRows = Nothing

	End Sub

	Public Overrides Function Save() As Boolean

		Dim Parameters As SqlClient.SqlParameterCollection
		Dim EditType As Integer
		Dim MyRows As DataTableReader
		Dim Success As Integer

		dac = New Common.DataAccessComponent(True)
		Parameters = dac.ParameterCollection
		Try
		If Validated() Then
			' An ID of 0 marks a record not yet stored, so it is inserted; any other ID is
			' updated.
			If MyBase.ID = 0 Then
				EditType = Common.Constants.EditType.Add
			Else
				EditType = Common.Constants.EditType.Update
			End If

			' In VB an unset (Nothing) string equals String.Empty, so with no path the loaded
			' bytes are kept; a path that cannot be read throws here, before anything reaches the
			' database.
			If stcCurrentFloorPlanIndicator.ImagePath <> String.Empty Then
				stcCurrentFloorPlanIndicator.Image = My.Computer.FileSystem.ReadAllBytes(stcCurrentFloorPlanIndicator.ImagePath)
			End If

			If stcCurrentFloorPlanIndicator.SecondaryImagePath <> String.Empty Then
				stcCurrentFloorPlanIndicator.SecondaryImage = My.Computer.FileSystem.ReadAllBytes(stcCurrentFloorPlanIndicator.SecondaryImagePath)
			End If


			With Parameters
				.Add("@EditType", SqlDbType.Int).Value = EditType
				.Add("@ID", SqlDbType.Int).Value = MyBase.ID
				.Add("@Description", SqlDbType.NVarChar).Value = stcCurrentFloorPlanIndicator.Description
				.Add("@Image", SqlDbType.VarBinary).Value = stcCurrentFloorPlanIndicator.Image
				.Add("@SecondaryImage", SqlDbType.VarBinary).Value = stcCurrentFloorPlanIndicator.SecondaryImage
				.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
				.Add("@Active", SqlDbType.Bit).Value = MyBase.Active
				' The procedure compares this counter with the stored row to notice that another
				' user saved in between.
				.Add("@ChangeCounter", SqlDbType.Int).Value = MyBase.ChangeCounter
			End With

			MyRows = dac.ExecuteReader(MyBase.StoredProcedure, Parameters)

			If EditType = Common.Constants.EditType.Add Then
				If MyRows.Read Then
					' For example, a returned NextCounter of 17 sets ID to 17, and CType(True,
					' Integer) gives -1, a nonzero success; a returned 0 gives Success 0.
					MyBase.ID = CType(MyRows("NextCounter"), Integer)

					MyRows.Close()
					Success = CType(MyBase.ID > 0, Integer)
				End If
			Else
				If MyRows.Read Then
					Success = CType(MyRows("Success"), Integer)
					MyRows.Close()
				End If
			End If

			' Success also stays 0 when the reader returns no row, so an empty reply is reported
			' the same way as a conflict.
			If Success = 0 Then
				MyBase.Invalid = True
				Throw New Exception("Changes could not be saved. Another user has made changes to this record.", Variables.TELLERAException)
			End If

			Return True
		End If
		Finally
			If dac IsNot Nothing Then
				dac.Dispose()
				dac = Nothing
			End If
		End Try

	End Function

	Public Overrides Function Delete(ByVal intFloorPlanIndicatorID As Integer) As Boolean

		Dim Parameters As SqlClient.SqlParameterCollection
		Dim GridIndex As String

		dac = New Common.DataAccessComponent(True)
		Parameters = dac.ParameterCollection
		Try
		GridIndex = String.Empty
		' If the user declines, nothing is sent and the function returns the default False.
		If Messages.VerifyDelete(MyBase.Name) Then
			With Parameters
				.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Delete
				.Add("@ID", SqlDbType.Int).Value = intFloorPlanIndicatorID
			End With

			' A result of 0 is taken to mean no row was removed.
			If dac.Execute(MyBase.StoredProcedure, Parameters) = 0 Then
				Throw New Exception("Delete operation failed.", Variables.TELLERAException)
			End If

			Return True
		End If
		Finally
			If dac IsNot Nothing Then
				dac.Dispose()
				dac = Nothing
			End If
		End Try

	End Function

	Public Overrides Function Validated() As Boolean

		MyBase.Validated()

		For Each drwRow As DataRow In MyBase.Columns.Rows
			Select Case drwRow("ColumnName").ToString
				Case "Description"
					' The field is required when the column is not nullable, and its length is
					' capped by ColumnSize; passing the record's own ID keeps an unchanged
					' description from being counted as its own duplicate.
					Functions.ValidateFieldString(stcCurrentFloorPlanIndicator.Description, "Description", Not drwRow("AllowDBNull"), CInt(drwRow("ColumnSize")), MyBase.ErrorList)
					Functions.CheckForDuplicates("tblFloorPlanIndicator", "Description", stcCurrentFloorPlanIndicator.Description, "ID", MyBase.ID, MyBase.ErrorList)
				Case "Image"
					' An image counts as present if bytes are already loaded or a path is waiting
					' to be read by Save.
					If stcCurrentFloorPlanIndicator.Image Is Nothing AndAlso stcCurrentFloorPlanIndicator.ImagePath = String.Empty Then
						MyBase.ErrorList.Add("Image is required.")
					End If
				Case "SecondaryImage"
					If stcCurrentFloorPlanIndicator.SecondaryImage Is Nothing AndAlso stcCurrentFloorPlanIndicator.SecondaryImagePath = String.Empty Then
						MyBase.ErrorList.Add("Secondary Image is required.")
					End If
			End Select

			MyBase.SetSelectedField(drwRow("ColumnName"))
		Next

		' With errors the list is shown and the function returns the default False.
		If MyBase.ErrorList.ErrorsExist Then
			MyBase.ErrorList.Show()
		Else
			Return True
		End If

	End Function

End Class
