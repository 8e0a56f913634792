' Holds one calendar style record: a description, a font and a font colour, plus the active flag
' kept by the base class. Load rebuilds the Font from the stored name, size and style bits, and
' the colour from its name. Save writes those same parts back, so the two must stay in step. The
' record with ID 0 is treated as the standard style: it is edited in place and exempt from the
' description checks. Delete is blocked while the usage checks on reservations and special dates
' report errors.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports System.Data.SqlClient
Imports System.Drawing

Public Class CalendarStyle
	Inherits TELLERAObject

	''' <summary>
	''' Set by Load when ID 0 is requested. Save then edits instead of inserting, and Validated
	''' skips the Description checks.
	''' </summary>
	Private blnEditStandard As Boolean
	''' <summary>
	''' True when the stored font could not be rebuilt. In that case Load does not assign
	''' CalendarStyleFont, so a font must be supplied before Save reads its members.
	''' </summary>
	Private blnReset As Boolean

	Private Structure stcCalendarStyle
		Dim Description As String
		Dim CalendarStyleFont As Font
		Dim FontColor As Color
	End Structure

	Private stcCurrentCalendarStyle As stcCalendarStyle
	Private dac As DataAccessComponent

	Public ReadOnly Property EditStandard() As Boolean
		Get
			Return blnEditStandard
		End Get
	End Property

	Public Property Description() As String
		Get
			Return stcCurrentCalendarStyle.Description
		End Get
		Set(Value As String)
			stcCurrentCalendarStyle.Description = Value
		End Set
	End Property

	Public Property CalendarStyleFont() As Font
		Get
			Return stcCurrentCalendarStyle.CalendarStyleFont
		End Get
		Set(Value As Font)
			stcCurrentCalendarStyle.CalendarStyleFont = Value
		End Set
	End Property

	Public Property FontColor() As Color
		Get
			Return stcCurrentCalendarStyle.FontColor
		End Get
		Set(Value As Color)
			stcCurrentCalendarStyle.FontColor = Value
		End Set
	End Property

	Public ReadOnly Property ResetFont() As Boolean
		Get
			Return blnReset
		End Get
	End Property

	Public Sub New()
		MyBase.New("Calendar Style", "tellera_CFG_CalendarStyle_Edit")
		stcCurrentCalendarStyle = Nothing
		' New styles start as active.
		MyBase.Active = True
	End Sub

	Public Overrides Sub Load(intCalendarStyleID As Integer)
		dac = New DataAccessComponent
		Dim sqlParameterCollection As SqlParameterCollection = dac.ParameterCollection

		sqlParameterCollection.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Retrieve
		sqlParameterCollection.Add("@ID", SqlDbType.Int).Value = intCalendarStyleID

		Dim blnBadFont As Boolean
		Dim objReader As DataTableReader = dac.ExecuteReader(MyBase.StoredProcedure, sqlParameterCollection)
		MyBase.Columns = dac.GetSchemaTable(MyBase.StoredProcedure, sqlParameterCollection)

		If objReader.Read Then
			MyBase.ID = objReader("ID")
			stcCurrentCalendarStyle.Description = objReader("Description")
			' An ArgumentException from the Font constructor only sets a flag, so the remaining
			' columns still load. Any other exception propagates, and the message is shown only
			' after the reader is closed.
			Try
				stcCurrentCalendarStyle.CalendarStyleFont = New Font(
						objReader("FontName").ToString, objReader("FontSize"),
						GetFontStyle(objReader("Bold"), objReader("Italic"),
						objReader("Underline"), objReader("Strikeout")))
			Catch exFont As ArgumentException
				blnBadFont = True
			Catch ex As Exception
				Throw ex
			End Try
			' The colour is stored by name and read back with Color.FromName. Save writes
			' FontColor.Name, which keeps this round trip intact.
			stcCurrentCalendarStyle.FontColor = Color.FromName(objReader("ForeColor"))
			MyBase.DateAdded = objReader("DateAdded")
			MyBase.AddedBy = objReader("AddedBy")
			MyBase.DateChanged = objReader("DateChanged")
			MyBase.ChangedBy = objReader("ChangedBy")
			MyBase.Active = objReader("Active")
			MyBase.ChangeCounter = objReader("ChangeCounter")
			objReader.Close()
			If blnBadFont Then
				blnReset = True
				MessageBox.Show("Font is not supported and must be reset.", "Error",
								MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
			End If
		Else
			objReader.Close()
		End If

		' This is set even when no row was found for ID 0.
		If intCalendarStyleID = 0 Then
			blnEditStandard = True
		End If

		dac.Dispose()
		dac = Nothing

		sqlParameterCollection = Nothing
		objReader = Nothing
	End Sub

	Public Overrides Function Save() As Boolean
		Dim intEditType As Integer
		dac = New DataAccessComponent(True)
		Dim sqlParameterCollection As SqlParameterCollection = dac.ParameterCollection

		If Validated() Then
			' ID 0 normally means a new record, but the standard style also has ID 0, so it is
			' edited rather than added.
			If MyBase.ID = 0 AndAlso Not blnEditStandard Then
				intEditType = Constants.EditType.Add
			Else
				intEditType = Constants.EditType.Edit
			End If

			sqlParameterCollection.Add("@EditType", SqlDbType.Int).Value = intEditType
			sqlParameterCollection.Add("@ID", SqlDbType.Int).Value = MyBase.ID
			sqlParameterCollection.Add("@Description", SqlDbType.NVarChar).Value =
					stcCurrentCalendarStyle.Description
			sqlParameterCollection.Add("@FontName", SqlDbType.NVarChar).Value =
					stcCurrentCalendarStyle.CalendarStyleFont.Name
			' Bold, italic, underline and strikeout go as separate bits, matching the columns Load
			' passes to GetFontStyle.
			sqlParameterCollection.Add("@FontSize", SqlDbType.Money).Value =
					stcCurrentCalendarStyle.CalendarStyleFont.Size
			sqlParameterCollection.Add("@Bold", SqlDbType.Bit).Value =
					stcCurrentCalendarStyle.CalendarStyleFont.Bold
			sqlParameterCollection.Add("@Italic", SqlDbType.Bit).Value =
					stcCurrentCalendarStyle.CalendarStyleFont.Italic
			sqlParameterCollection.Add("@Underline", SqlDbType.Bit).Value =
					stcCurrentCalendarStyle.CalendarStyleFont.Underline
			sqlParameterCollection.Add("@Strikeout", SqlDbType.Bit).Value =
					stcCurrentCalendarStyle.CalendarStyleFont.Strikeout
			sqlParameterCollection.Add("@ForeColor", SqlDbType.NVarChar).Value =
					stcCurrentCalendarStyle.FontColor.Name
			sqlParameterCollection.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
			sqlParameterCollection.Add("@Active", SqlDbType.Bit).Value =
					 MyBase.Active
			sqlParameterCollection.Add("@ChangeCounter", SqlDbType.Int).Value =
					 MyBase.ChangeCounter

			Dim objReader As DataTableReader = dac.ExecuteReader(MyBase.StoredProcedure, sqlParameterCollection)

			Dim intSuccess As Integer

			' An insert returns NextCounter, and CInt(True) is -1, so a new ID of 5 yields -1 and
			' counts as success. An edit returns Success instead. If no row comes back, intSuccess
			' stays 0, which is a failure.
			If intEditType = Constants.EditType.Add Then
				If objReader.Read Then
					MyBase.ID = objReader("NextCounter")
					objReader.Close()
					intSuccess = CInt(MyBase.ID > 0)
				End If
			Else
				If objReader.Read Then
					intSuccess = objReader("Success")
					objReader.Close()
				End If
			End If

			' The component is disposed before the result is judged, so the failure path only
			' flags Invalid and throws.
			dac.Dispose()
			dac = Nothing

			sqlParameterCollection = Nothing
			objReader = Nothing

			If intSuccess = 0 Then
				MyBase.Invalid = True
				Throw New Exception("Changes could not be saved. Another user has " _
									& "made changes to this record.", TELLERAException)
			Else
				Return True
			End If
		Else
			dac.Dispose()
			dac = Nothing
		End If

	End Function

	Public Overrides Function Delete(intCalendarStyleID As Integer) As Boolean
		dac = New DataAccessComponent(True)
		Dim sqlParameterCollection As SqlParameterCollection = dac.ParameterCollection

		' Marks the error list as delete errors before the usage checks below add to it.
		MyBase.ErrorList.ErrorType = ErrorList.Type.Delete

		CheckForRecords("tblReservation", "CalendarStyleID", intCalendarStyleID, MyBase.Name, "Reservation(s)", MyBase.ErrorList)
		CheckForRecords("tblHoliday", "CalendarStyleID", intCalendarStyleID, MyBase.Name, "Special Date(s)", MyBase.ErrorList)

		' Any error from the usage checks blocks the delete: the list is shown and the function
		' returns False without calling the stored procedure.
		If MyBase.ErrorList.ErrorsExist Then
			MyBase.ErrorList.Show()
			dac.Dispose()
			dac = Nothing
		Else
			If VerifyDelete(MyBase.Name) Then
				sqlParameterCollection.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Delete
				sqlParameterCollection.Add("@ID", SqlDbType.Int).Value = intCalendarStyleID

				Dim i = dac.Execute(MyBase.StoredProcedure, sqlParameterCollection)
				dac.Dispose()
				dac = Nothing

				' A zero result from Execute is treated as failure and throws. Declining
				' VerifyDelete instead ends with False.
				If i = 0 Then
					Throw New Exception("Delete operation failed.", TELLERAException)
				Else
					Return True
				End If
			Else
				dac.Dispose()
				dac = Nothing

				sqlParameterCollection = Nothing
			End If
		End If

	End Function

	Public Overrides Function Validated() As Boolean
		Dim strColumnName As String
		MyBase.Validated()

		'Perform validation on each column based
		'on information from Columns property.
		For Each drwColumn As DataRow In MyBase.Columns.Rows
			strColumnName = drwColumn("ColumnName").ToString
			Select Case strColumnName
				Case "Description"
					' The standard style's description is not checked. Other styles must fit the
					' column size and be unique in tblCalendarStyle apart from their own ID.
					If Not blnEditStandard Then
						'Specialized Field Validation
						ValidateFieldString(stcCurrentCalendarStyle.Description, "Description",
											Not drwColumn("AllowDBNull"), CType(drwColumn("ColumnSize"),
											Integer), MyBase.ErrorList)

						CheckForDuplicates("tblCalendarStyle", "Description",
										   stcCurrentCalendarStyle.Description, "ID",
										   MyBase.ID, MyBase.ErrorList)
					End If
			End Select
			MyBase.SetSelectedField(drwColumn("ColumnName"))
		Next

		' Only the Description column is checked here. When errors exist, the list is shown and
		' False is returned by default.
		If MyBase.ErrorList.ErrorsExist Then
			MyBase.ErrorList.Show()
		Else
			Return True
		End If
	End Function
End Class
