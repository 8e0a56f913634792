' Holds one comment record that is attached to a parent identified by a parent type and a parent
' ID, and keeps its editable values in a private structure behind simple properties. Load, Save
' and Delete all call the stored procedure named by Me.StoredProcedure and choose the action with
' an @EditType parameter. Load also stores the procedure's column schema in Columns, and Validated
' walks that schema to apply per-column length and required-field rules. Save runs Validated first
' and treats a zero result from the procedure as a change made by another user. Each database
' method creates its own DataAccessComponent in the shared dac field and clears it again after the
' call.
Imports TELLERA.Common

Public Class Comment
	Inherits TELLERA.Common.BaseObjects.TELLERAObject

#Region " Types "

	''' <summary>
	''' Gathers every editable value in one value-type structure, so the whole record state lives in
	''' the single field stcCurrentComment.
	''' </summary>
	Private Structure stcComment
		Dim ParentTypeID As TELLERA.Common.Constants.ParentType
		Dim ParentID As Integer
		Dim TicklerTypeID As Integer
		Dim Description As String
		Dim Notes As String
		Dim Alert As Boolean
	End Structure

#End Region
#Region " Constants "
#End Region
#Region " Module level Variables "

	''' <summary>
	''' The string members start as Nothing until they are set or loaded, while Load turns database
	''' nulls into empty strings.
	''' </summary>
	Private stcCurrentComment As New stcComment
	''' <summary>
	''' This field is reassigned by Load, Save and Delete and reset to Nothing after each one
	''' finishes its call.
	''' </summary>
	Private dac As DataAccessComponent

#End Region
#Region " Readonly Properties "
#End Region
#Region " Read / Write Properties "

	Public Property ParentTypeID() As TELLERA.Common.Constants.ParentType
		Get
			Return stcCurrentComment.ParentTypeID
		End Get
		Set(ByVal Value As TELLERA.Common.Constants.ParentType)
			stcCurrentComment.ParentTypeID = Value
		End Set
	End Property
	Public Property ParentID() As Integer
		Get
			Return stcCurrentComment.ParentID
		End Get
		Set(ByVal Value As Integer)
			stcCurrentComment.ParentID = Value
		End Set
	End Property
	Public Property TicklerTypeID() As Integer
		Get
			Return stcCurrentComment.TicklerTypeID
		End Get
		Set(ByVal Value As Integer)
			stcCurrentComment.TicklerTypeID = Value
		End Set
	End Property
	Public Property Description() As String
		Get
			Return stcCurrentComment.Description
		End Get
		Set(ByVal Value As String)
			stcCurrentComment.Description = Value
		End Set
	End Property
	Public Property Notes() As String
		Get
			Return stcCurrentComment.Notes
		End Get
		Set(ByVal Value As String)
			stcCurrentComment.Notes = Value
		End Set
	End Property
	Public Property Alert() As Boolean
		Get
			Return stcCurrentComment.Alert
		End Get
		Set(ByVal Value As Boolean)
			stcCurrentComment.Alert = Value
		End Set
	End Property

#End Region
#Region " Constructor "

	Public Sub New()
		' Gives the base class the object name and a stored procedure name; all data access below
		' goes through Me.StoredProcedure.
		MyBase.New("Comment", "tellera_RES_Comment_Edit")
	End Sub
	''' <summary>
	''' Chains to the parameterless constructor so the base is set up before the parent link is
	''' stored.
	''' </summary>
	Public Sub New(ByVal intParentType As TELLERA.Common.Constants.ParentType, ByVal intParentID As Integer)
		MyClass.New()
		stcCurrentComment.ParentTypeID = intParentType
		stcCurrentComment.ParentID = intParentID
	End Sub

#End Region
#Region " Public Functions/Subs "

	Public Overloads Overrides Sub Load(ByVal intCommentID As Integer)

		Dim colParameters As SqlClient.SqlParameterCollection
		Dim drData As DataTableReader

		dac = New DataAccessComponent
		colParameters = dac.ParameterCollection
		colParameters.Add("@EditType", SqlDbType.Int).Value = TELLERA.Common.Constants.EditType.Load
		colParameters.Add("@ID", SqlDbType.Int).Value = intCommentID
		drData = dac.ExecuteReader(Me.StoredProcedure, colParameters)
		' Get the column information for the table
		Me.Columns = dac.GetSchemaTable(Me.StoredProcedure, colParameters)
		' If no row comes back, the record fields keep their earlier values and only Columns is
		' refreshed.
		If drData.Read Then
			Me.ID = CType(drData("ID"), Integer)
			stcCurrentComment.ParentTypeID = CType(drData("ParentTypeID"), Integer)
			stcCurrentComment.ParentID = CType(drData("ParentID"), Integer)
			stcCurrentComment.TicklerTypeID = CType(drData("TicklerTypeID"), Integer)
			' Only Description and Notes go through Nz; the other columns are cast directly from
			' the reader.
			stcCurrentComment.Description = TELLERA.Common.Globals.Functions.Nz(drData("Description"), String.Empty)
			stcCurrentComment.Notes = TELLERA.Common.Globals.Functions.Nz(drData("Notes"), String.Empty)
			Me.DateAdded = CType(drData("DateAdded"), String)
			Me.AddedBy = CType(drData("AddedBy"), String)
			Me.DateChanged = CType(drData("DateChanged"), String)
			Me.ChangedBy = CType(drData("ChangedBy"), String)
			Me.ChangeCounter = CType(drData("ChangeCounter"), Integer)
			stcCurrentComment.Alert = CType(drData("Alert"), Boolean)
		End If

		' Close and Dispose Datareader and DataAccessComponent
		drData.Close()
		dac.Dispose()
		dac = Nothing

		colParameters = Nothing
		drData = Nothing

	End Sub

	Public Overloads Overrides Function Save() As Boolean
		Dim drData As DataTableReader
		Dim colParameters As SqlClient.SqlParameterCollection
		Dim enmEditType As TELLERA.Common.Constants.EditType
		Dim blnRtnValue As Boolean
		Dim intReturnValue As Integer

		dac = New DataAccessComponent(True)
		colParameters = dac.ParameterCollection
		' When validation fails, the method returns False without sending anything to the
		' database.
		If Me.Validated Then
			' A record that was never saved has ID 0 and is added; a loaded record, for example ID
			' 57, is updated instead.
			If Me.ID = 0 Then
				enmEditType = TELLERA.Common.Constants.EditType.Add
			Else
				enmEditType = TELLERA.Common.Constants.EditType.Save
			End If
			colParameters.Add("@EditType", SqlDbType.Int).Value = enmEditType
			colParameters.Add("@ID", SqlDbType.Int).Value = Me.ID
			colParameters.Add("@ParentTypeID", SqlDbType.Int).Value = stcCurrentComment.ParentTypeID
			colParameters.Add("@ParentID", SqlDbType.Int).Value = stcCurrentComment.ParentID
			colParameters.Add("@TicklerTypeID", SqlDbType.Int).Value = stcCurrentComment.TicklerTypeID
			colParameters.Add("@Description", SqlDbType.NVarChar).Value = stcCurrentComment.Description
			colParameters.Add("@Notes", SqlDbType.NVarChar).Value = stcCurrentComment.Notes
			colParameters.Add("@User", SqlDbType.NVarChar).Value = TELLERA.Common.Globals.Variables.TELLERAUser.Name
			colParameters.Add("@Alert", SqlDbType.Bit).Value = stcCurrentComment.Alert
			' The current ChangeCounter is sent with the update; the message below reads a zero
			' result as a concurrent change by another user.
			colParameters.Add("@ChangeCounter", SqlDbType.Int).Value = Me.ChangeCounter

			drData = dac.ExecuteReader(Me.StoredProcedure, colParameters)
			If enmEditType = TELLERA.Common.Constants.EditType.Add Then
				If drData.Read Then
					' get the next counter, which is also the new commentID
					Me.ID = CType(drData("NextCounter"), Integer)
					drData.Close()
					' For example, NextCounter 42 sets ID to 42 and gives a result of 1, while 0
					' gives a result of 0 and leads to the exception below.
					intReturnValue = IIf(Me.ID > 0, 1, 0)
				End If
			Else
				' If the procedure returns no row, intReturnValue stays 0 and the save is reported
				' as failed.
				If drData.Read Then
					intReturnValue = CType(drData("Success"), Integer)
					drData.Close()
				End If
			End If

			dac.Dispose()
			dac = Nothing
			colParameters = Nothing
			drData = Nothing

			If intReturnValue = 0 Then
				' Marks the object invalid before throwing; the data access component has already
				' been disposed at this point.
				Me.Invalid = True
				Throw New Exception("Changes could not be saved. Another user has made changes to this record.", TELLERA.Common.Globals.Variables.TELLERAException)
			End If

			blnRtnValue = True
		Else
			dac.Dispose()
			dac = Nothing
			colParameters = Nothing
		End If

		Return blnRtnValue

	End Function

	Public Overloads Overrides Function Delete(ByVal intCommentID As Integer) As Boolean
		' Simply pass on to the overloaded version.
		Return Delete(intCommentID, False)
	End Function

	Public Overloads Function Delete(ByVal intCommentID As Integer, ByVal blnForceDelete As Boolean) As Boolean
		Dim colParameters As SqlClient.SqlParameterCollection
		Dim blnRtnValue As Boolean

		dac = New DataAccessComponent(True)
		colParameters = dac.ParameterCollection

		' OrElse short-circuits, so a forced delete never shows the confirmation prompt.
		If blnForceDelete OrElse TELLERA.Common.Globals.Messages.VerifyDelete(Me.Name) Then
			colParameters.Add("@EditType", SqlDbType.Int).Value = TELLERA.Common.Constants.EditType.Delete
			colParameters.Add("@ID", SqlDbType.Int).Value = intCommentID
			colParameters.Add("@User", SqlDbType.NVarChar).Value = TELLERA.Common.Globals.Variables.TELLERAUser.Name
			Dim intReturnValue As Integer = dac.Execute(Me.StoredProcedure, colParameters)
			dac.Dispose()
			dac = Nothing
			colParameters = Nothing
			' if no action was performed then throw an exception
			If intReturnValue = 0 Then
				Throw New Exception("Delete operation failed.", TELLERA.Common.Globals.Variables.TELLERAException)
			End If

			blnRtnValue = True
		Else
			' When the user declines, nothing is sent to the database and the method returns
			' False.
			dac.Dispose()
			dac = Nothing
			colParameters = Nothing
		End If

		Return blnRtnValue
	End Function

	Public Overloads Overrides Function Validated() As Boolean

		Dim blnRtnValue As Boolean
		Dim drRow As DataRow

		' The base check runs first and its result is ignored; failures are read only from
		' ErrorList further down.
		MyBase.Validated()

		' Only columns in the cached schema are checked. ColumnSize gives the maximum length and
		' AllowDBNull decides whether a value is required.
		For Each drRow In Me.Columns.Rows
			Select Case drRow("ColumnName").ToString
				Case "TicklerTypeID"
					TELLERA.Common.Globals.Functions.ValidateFieldComboBox( _
					 stcCurrentComment.TicklerTypeID, "Comment Type", Me.ErrorList)
				Case "Description"
					' A car cancellation always needs a description, even when the column itself
					' allows nulls.
					If stcCurrentComment.TicklerTypeID = Common.Constants.TicklerType.CarCancellation Then
						TELLERA.Common.Globals.Functions.ValidateFieldString( _
							stcCurrentComment.Description, "Description", True, CInt(drRow("ColumnSize")), Me.ErrorList)
					Else
						TELLERA.Common.Globals.Functions.ValidateFieldString( _
							stcCurrentComment.Description, "Description", Not CBool(drRow("AllowDBNull")), CInt(drRow("ColumnSize")), Me.ErrorList)
					End If
				Case "Notes"
					TELLERA.Common.Globals.Functions.ValidateFieldString( _
					 stcCurrentComment.Notes, "Notes", Not CBool(drRow("AllowDBNull")), CInt(drRow("ColumnSize")), Me.ErrorList)
			End Select

			' This runs for every schema column, including columns that have no rule above.
			Me.SetSelectedField(CType(drRow("ColumnName"), String))
		Next

		' When any errors exist they are shown to the user and the method returns False.
		If Me.ErrorList.ErrorsExist Then
			Me.ErrorList.Show()
		Else
			blnRtnValue = True
		End If

		Return blnRtnValue

	End Function

#End Region
#Region " Protected Functions/Subs "
#End Region
#Region " Friend Functions/Subs "
#End Region
#Region " Private Functions/Subs "
#End Region
End Class
