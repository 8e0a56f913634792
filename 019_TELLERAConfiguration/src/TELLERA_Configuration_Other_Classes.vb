' Two editable configuration records, a view and a web menu item, each keep their field values in
' a private structure and read and write them through one stored procedure, choosing the action
' with an EditType parameter. Load runs the procedure in view mode, copies the returned row into
' the structure, keeps the result schema in Columns, and then loads a child list (rooms or
' translations). Save first calls Validated, which walks Columns, so Columns must already be
' filled by Load (or, for WebMenu, by SetColumns). Save then sends the fields with ChangeCounter
' and writes the child rows. Delete checks for blocking conditions and asks for confirmation
' before it calls the procedure.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Imports TELLERA.Common.List
Imports System.Data.SqlClient

#Region " View "

Public Class View
	Inherits TELLERAObject

	''' <summary>
	''' Rooms is a DataView whose rows carry a Selected column; Validated filters on that column.
	''' </summary>
	Private Structure stcView
		Dim ViewType As ViewType
		Dim Description As String
		Dim Notes As String
		Dim PublicRecord As Boolean
		Dim DisplayOnWeb As Boolean
		Dim Rooms As DataView
	End Structure
	''' <summary>
	''' Load, Save and Delete each create a new component here and dispose it and set it to Nothing
	''' before they return.
	''' </summary>
	Private dac As Common.DataAccessComponent
	Private stcCurrentView As New stcView

	Public Property ViewType() As ViewType
		Get
			Return Me.stcCurrentView.ViewType
		End Get
		Set(ByVal Value As ViewType)
			Me.stcCurrentView.ViewType = Value
		End Set
	End Property

	Public Property Description() As String
		Get
			Return Me.stcCurrentView.Description
		End Get
		Set(ByVal Value As String)
			Me.stcCurrentView.Description = Value
		End Set
	End Property

	Public Property Notes() As String
		Get
			Return Me.stcCurrentView.Notes
		End Get
		Set(ByVal Value As String)
			Me.stcCurrentView.Notes = Value
		End Set
	End Property

	Public Property PublicRecord() As Boolean
		Get
			Return Me.stcCurrentView.PublicRecord
		End Get
		Set(ByVal Value As Boolean)
			Me.stcCurrentView.PublicRecord = Value
		End Set
	End Property

	Public Property DisplayOnWeb() As Boolean
		Get
			Return Me.stcCurrentView.DisplayOnWeb
		End Get
		Set(ByVal Value As Boolean)
			Me.stcCurrentView.DisplayOnWeb = Value
		End Set
	End Property

	Public Property Rooms() As DataView
		Get
			Return Me.stcCurrentView.Rooms
		End Get
		Set(ByVal Value As DataView)
			Me.stcCurrentView.Rooms = Value
		End Set
	End Property

	Public Sub New()

		' The second argument becomes Me.StoredProcedure, which every database call in this class
		' uses.
		MyBase.New("View", "tellera_CFG_View_Edit")

	End Sub

	''' <summary>
	''' If no row comes back, the fields and ID keep their current values, but Columns and Rooms are
	''' still set.
	''' </summary>
	Public Overrides Sub Load(ByVal intViewID As Integer)

		Dim rdr As DataTableReader

		Me.dac = New Common.DataAccessComponent
		Dim colParameters As SqlClient.SqlParameterCollection = Me.dac.ParameterCollection

		colParameters.Add("@EditType", SqlDbType.Int).Value = EditType.View
		colParameters.Add("@ID", SqlDbType.Int).Value = intViewID

		rdr = Me.dac.ExecuteReader(Me.StoredProcedure, colParameters)
		Me.Columns = Me.dac.GetSchemaTable(Me.StoredProcedure, colParameters)

		If rdr.Read Then

			Me.ID = CInt(rdr("ID"))
			stcCurrentView.ViewType = rdr("ViewType")
			stcCurrentView.Description = rdr("Description")
			' Only Notes goes through Nz; the other columns are assigned directly, so the
			' procedure must return them non-null.
			stcCurrentView.Notes = Nz(rdr("Notes"), Nothing)
			stcCurrentView.PublicRecord = rdr("PublicRecord")
			stcCurrentView.DisplayOnWeb = rdr("DisplayOnWeb")
			Me.DateAdded = rdr("DateAdded")
			Me.AddedBy = rdr("AddedBy")
			Me.DateChanged = rdr("DateChanged")
			Me.ChangedBy = rdr("ChangedBy")
			Me.ChangeCounter = rdr("ChangeCounter")

		End If

		rdr.Close()

		' This runs after the reader is closed and uses the ID and ViewType just read, together
		' with the current user's ID.
		stcCurrentView.Rooms = Common.List.Rooms(RoomParentType.View, Me.ID, 0, Variables.TELLERAUser.ID, stcCurrentView.ViewType)

		dac.Dispose()
		dac = Nothing
		colParameters = Nothing
		rdr = Nothing

	End Sub

	''' <summary>
	''' Returns False without touching the database when validation fails. An ID of 0 selects Add;
	''' any other ID selects Edit, and ChangeCounter is sent with it.
	''' </summary>
	Public Overrides Function Save() As Boolean

		Dim rdr As DataTableReader = Nothing
		Dim intEditType As Integer
		Dim intSuccess As Integer

		Me.dac = New Common.DataAccessComponent(True)
		Dim colParameters As SqlClient.SqlParameterCollection = Me.dac.ParameterCollection

		Try
		If Me.Validated() Then

			If Me.ID = 0 Then
				intEditType = EditType.Add
			Else
				intEditType = EditType.Edit
			End If

			colParameters.Add("@EditType", SqlDbType.Int).Value = intEditType
			colParameters.Add("@ID", SqlDbType.Int).Value = Me.ID
			colParameters.Add("@ViewType", SqlDbType.Int).Value = stcCurrentView.ViewType
			colParameters.Add("@Description", SqlDbType.NVarChar).Value = stcCurrentView.Description
			colParameters.Add("@Notes", SqlDbType.NVarChar).Value = stcCurrentView.Notes
			colParameters.Add("@PublicRecord", SqlDbType.Bit).Value = stcCurrentView.PublicRecord
			colParameters.Add("@DisplayOnWeb", SqlDbType.Bit).Value = stcCurrentView.DisplayOnWeb
			colParameters.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
			colParameters.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
			colParameters.Add("@ChangeCounter", SqlDbType.Int).Value = Me.ChangeCounter

			rdr = Me.dac.ExecuteReader(Me.StoredProcedure, colParameters)

			' For an add, the procedure returns the new key as NextCounter. Me.ID > 0 gives True,
			' which becomes -1 in an Integer, so ID 12 yields -1 and counts as success. For an
			' edit, a Success of 0 means the record changed underneath. If no row is read,
			' intSuccess stays 0 and the save fails.
			If intEditType = EditType.Add Then
				If rdr.Read Then
					Me.ID = rdr.Item("NextCounter")
					rdr.Close()
					intSuccess = Me.ID > 0
				End If
			Else
				If rdr.Read() Then
					intSuccess = CInt(rdr("Success"))
					rdr.Close()
				End If
			End If

			If intSuccess = 0 Then
				Me.Invalid = True
				Throw New Exception("Changes could not be saved. Another user has made changes to this record.", _
				 Variables.TELLERAException)
			End If

			' This runs only after Me.ID holds the key returned for an add, so the room rows of a
			' new view get its ID.
			SaveChildren.Rooms(Me)

			colParameters = Nothing
			rdr = Nothing

			Save = True

		End If
		Finally
			' On the success path rdr is already Nothing, so this close only runs after an
			' exception.
			If rdr IsNot Nothing Then rdr.Close()
			If Me.dac IsNot Nothing Then
				Me.dac.Dispose()
				Me.dac = Nothing
			End If
		End Try

	End Function

	Public Overloads Overrides Function Delete(ByVal intViewID As Integer) As Boolean

		' The one-argument form passes Room, so Name is never replaced by the area title.
		Return Delete(intViewID, ViewType.Room)

	End Function

	Public Overloads Function Delete(ByVal intViewID As Integer, ByVal intViewType As ViewType) As Boolean

		Dim intRecordsAffected As Integer

		Me.dac = New Common.DataAccessComponent(True)
		Dim colParameters As SqlClient.SqlParameterCollection = Me.dac.ParameterCollection

		Try
		If intViewType = ViewType.Building Then
			' For a Building view, the configured singular area title becomes the name used in the
			' messages and in the confirmation.
			Me.Name = Variables.TELLERASettings.AreaTitleSingular
		End If

		' Earlier validation messages are cleared so that only the reference checks below can
		' block the delete.
		Me.ErrorList.Errors.Clear()
		CheckForRecords("tblUser", "DefaultBuildingID", intViewID, Me.Name, "User(s)", Me.ErrorList)
		CheckForRecords("tblWebTemplate", "BuildingID", intViewID, Me.Name, "Everyday User Process Template(s)", Me.ErrorList)

		If Me.ErrorList.ErrorsExist Then
			Me.ErrorList.Show()
		Else

			' If the user declines, the method returns False and the procedure is never called.
			If VerifyDelete(Me.Name) = True Then

				colParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
				colParameters.Add("@ID", SqlDbType.Int).Value = intViewID

				intRecordsAffected = Me.dac.Execute(Me.StoredProcedure, colParameters)

				If intRecordsAffected = 0 Then
					Throw New Exception("Delete operation failed.", Variables.TELLERAException)
				End If

				colParameters = Nothing

				Delete = True

			End If

		End If
		Finally
			If Me.dac IsNot Nothing Then
				Me.dac.Dispose()
				Me.dac = Nothing
			End If
		End Try

	End Function

	''' <summary>
	''' AllowDBNull and ColumnSize from the procedure's schema decide whether each field is required
	''' and how long it may be. Returns True only when no errors were collected; otherwise it shows
	''' the list and returns the default False.
	''' </summary>
	Public Overrides Function Validated() As Boolean

		MyBase.Validated()

		For Each datRow As DataRow In Me.Columns.Rows

			Select Case datRow("ColumnName").ToString
				Case "Description"
					ValidateFieldString(Me.stcCurrentView.Description, "Description", Not datRow("AllowDBNull"), datRow("ColumnSize"), Me.ErrorList)
					' A public description must be unique among public views of the same type. A
					' personal one must be unique only among that user's personal views of that
					' type, for example "PublicRecord = 0 AND ViewType = 1 AND UserID = 5".
					If stcCurrentView.PublicRecord = True Then	'	public view
						CheckForDuplicates("tblBookView", "Description", Me.stcCurrentView.Description, "ID", Me.ID.ToString, Me.ErrorList, "PublicRecord <> 0 AND ViewType = " & CInt(Me.stcCurrentView.ViewType))
					Else '	personal view
						CheckForDuplicates("tblBookView", "Description", Me.stcCurrentView.Description, "ID", Me.ID.ToString, Me.ErrorList, "PublicRecord = 0 AND ViewType = " & CInt(Me.stcCurrentView.ViewType) & " AND UserID = " & Variables.TELLERAUser.ID)
					End If
				Case "Notes"
					ValidateFieldString(Me.stcCurrentView.Notes, "Notes", Not datRow("AllowDBNull"), datRow("ColumnSize"), Me.ErrorList)
			End Select

			SetSelectedField(datRow("ColumnName"))

		Next

		' The filter stays on Rooms after this returns, so later readers of Rooms see only the
		' selected rows.
		Me.stcCurrentView.Rooms.RowFilter = "Selected <> 0"

		If stcCurrentView.ViewType = ViewType.Room AndAlso Me.stcCurrentView.Rooms.Count = 0 Then
			Me.ErrorList.Add(Variables.TELLERASettings.RoomTitlePlural & " are required.")
			Me.SetSelectedField("Rooms")
		End If

		' A Building view counts the same Rooms list, but the message and the highlighted field
		' refer to buildings.
		If stcCurrentView.ViewType = ViewType.Building AndAlso Me.stcCurrentView.Rooms.Count = 0 Then
			Me.ErrorList.Add(Variables.TELLERASettings.BuildingTitlePlural & " are required.")
			Me.SetSelectedField("Buildings")
		End If

		If Me.ErrorList.ErrorsExist Then
			Me.ErrorList.Show()
		Else
			Return True
		End If

	End Function

End Class

#End Region


#Region " WebMenu "

Public Class WebMenu
	Inherits TELLERAObject

	''' <summary>
	''' SystemText is exposed read-only and is never sent back by Save.
	''' </summary>
	Private Structure stcWebMenu
		Dim MenuID As Integer
		Dim MenuText As String
		Dim SystemText As String
		Dim ParentID As Integer
		Dim NewWindow As Boolean
		Dim Link As String
		Dim Sequence As Integer
		Dim AuthenticatedOnly As Boolean
		Dim Translations As DataView
	End Structure

	Private dac As Common.DataAccessComponent
	Private stcCurrentWebMenu As New stcWebMenu

	Public Property MenuID() As Integer
		Get
			Return Me.stcCurrentWebMenu.MenuID
		End Get
		Set(ByVal Value As Integer)
			Me.stcCurrentWebMenu.MenuID = Value
		End Set
	End Property

	Public Property MenuText() As String
		Get
			Return Me.stcCurrentWebMenu.MenuText
		End Get
		Set(ByVal Value As String)
			Me.stcCurrentWebMenu.MenuText = Value
		End Set
	End Property

	Public ReadOnly Property SystemText() As String
		Get
			Return Me.stcCurrentWebMenu.SystemText
		End Get
	End Property

	Public Property ParentID() As Integer
		Get
			Return Me.stcCurrentWebMenu.ParentID
		End Get
		Set(ByVal Value As Integer)
			Me.stcCurrentWebMenu.ParentID = Value
		End Set
	End Property

	Public Property NewWindow() As Boolean
		Get
			Return Me.stcCurrentWebMenu.NewWindow
		End Get
		Set(ByVal Value As Boolean)
			Me.stcCurrentWebMenu.NewWindow = Value
		End Set
	End Property

	Public Property Link() As String
		Get
			Return Me.stcCurrentWebMenu.Link
		End Get
		Set(ByVal Value As String)
			Me.stcCurrentWebMenu.Link = Value
		End Set
	End Property

	Public Property Sequence() As Integer
		Get
			Return Me.stcCurrentWebMenu.Sequence
		End Get
		Set(ByVal Value As Integer)
			Me.stcCurrentWebMenu.Sequence = Value
		End Set
	End Property

	Public Property AuthenticatedOnly() As Boolean
		Get
			Return Me.stcCurrentWebMenu.AuthenticatedOnly
		End Get
		Set(ByVal Value As Boolean)
			Me.stcCurrentWebMenu.AuthenticatedOnly = Value
		End Set
	End Property

	Public Property Translations() As DataView
		Get
			Return Me.stcCurrentWebMenu.Translations
		End Get
		Set(ByVal Value As DataView)
			Me.stcCurrentWebMenu.Translations = Value
		End Set
	End Property

	Public Sub New()

		MyBase.new("Web Menu", "tellera_CFG_WebMenu_Edit")

		' New menu items default to opening in a new window.
		stcCurrentWebMenu.NewWindow = True

	End Sub

	Public Overrides Sub Load(ByVal intWebMenuID As Integer)

		Dim rdr As DataTableReader

		Me.dac = New Common.DataAccessComponent
		Dim colParameters As SqlClient.SqlParameterCollection = Me.dac.ParameterCollection

		colParameters.Add("@EditType", SqlDbType.Int).Value = EditType.View
		colParameters.Add("@MenuID", SqlDbType.Int).Value = intWebMenuID

		rdr = Me.dac.ExecuteReader(Me.StoredProcedure, colParameters)
		Me.Columns = Me.dac.GetSchemaTable(Me.StoredProcedure, colParameters)

		If rdr.Read Then
			' Nz turns a null SystemText or Link into an empty string and a null ParentID into 0;
			' the rest are read directly.
			stcCurrentWebMenu.MenuID = CInt(rdr("MenuID"))
			stcCurrentWebMenu.MenuText = rdr("MenuText")
			stcCurrentWebMenu.SystemText = Nz(rdr("SystemText"), String.Empty)
			stcCurrentWebMenu.ParentID = Nz(rdr("ParentID"), 0)
			stcCurrentWebMenu.NewWindow = rdr("NewWindow")
			stcCurrentWebMenu.Link = Nz(rdr("Link"), String.Empty)
			stcCurrentWebMenu.Sequence = CInt(rdr("Sequence"))
			stcCurrentWebMenu.AuthenticatedOnly = rdr("AuthenticatedOnly")
			Me.DateAdded = rdr("DateAdded")
			Me.AddedBy = rdr("AddedBy")
			Me.DateChanged = rdr("DateChanged")
			Me.ChangedBy = rdr("ChangedBy")
			Me.ChangeCounter = rdr("ChangeCounter")
		End If

		rdr.Close()

		' This uses the MenuID property, which still holds its previous value if no row was
		' returned.
		stcCurrentWebMenu.Translations = Common.List.WebMenuTranslations(Me.MenuID)

		Me.dac.Dispose()
		Me.dac = Nothing
		colParameters = Nothing
		rdr = Nothing

	End Sub

	Public Overrides Function Save() As Boolean

		Dim rdr As DataTableReader = Nothing
		Dim intEditType As Integer
		Dim intSuccess As Integer

		Me.dac = New Common.DataAccessComponent(True)
		Dim colParameters As SqlClient.SqlParameterCollection = Me.dac.ParameterCollection

		Try
		If Me.Validated() Then

			' A MenuID of 0 selects Add; any other value, including the negative IDs that Delete
			' refuses, is sent as Edit.
			If stcCurrentWebMenu.MenuID = 0 Then
				intEditType = EditType.Add
			Else
				intEditType = EditType.Edit
			End If

			colParameters.Add("@EditType", SqlDbType.Int).Value = intEditType
			colParameters.Add("@MenuID", SqlDbType.Int).Value = stcCurrentWebMenu.MenuID
			colParameters.Add("@MenuText", SqlDbType.NVarChar).Value = stcCurrentWebMenu.MenuText
			' A ParentID of 0 means no parent, so the parameter is left out entirely rather than
			' sent as 0.
			If stcCurrentWebMenu.ParentID <> 0 Then
				colParameters.Add("@ParentID", SqlDbType.Int).Value = stcCurrentWebMenu.ParentID
			End If
			colParameters.Add("@NewWindow", SqlDbType.Bit).Value = stcCurrentWebMenu.NewWindow
			colParameters.Add("@Link", SqlDbType.NVarChar).Value = stcCurrentWebMenu.Link
			colParameters.Add("@Sequence", SqlDbType.Int).Value = stcCurrentWebMenu.Sequence
			colParameters.Add("@AuthenticatedOnly", SqlDbType.Bit).Value = stcCurrentWebMenu.AuthenticatedOnly
			colParameters.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
			colParameters.Add("@ChangeCounter", SqlDbType.Int).Value = Me.ChangeCounter

			rdr = Me.dac.ExecuteReader(Me.StoredProcedure, colParameters)

			If intEditType = EditType.Add Then
				If rdr.Read Then
					' As in View.Save, a positive new MenuID gives -1 (success); a missing row or
					' a Success of 0 leaves intSuccess at 0 and throws.
					stcCurrentWebMenu.MenuID = rdr.Item("NextCounter")
					rdr.Close()
					intSuccess = stcCurrentWebMenu.MenuID > 0
				End If
			Else
				If rdr.Read() Then
					intSuccess = CInt(rdr("Success"))
					rdr.Close()
				End If
			End If

			If intSuccess = 0 Then
				Me.Invalid = True
				Throw New Exception("Changes could not be saved. Another user has made changes to this record.", _
				 Variables.TELLERAException)
			End If

			' SaveTranslations reuses Me.dac, so it has to run here, before the Finally block
			' disposes the component.
			SaveTranslations()

			colParameters = Nothing
			rdr = Nothing

			Save = True

		End If
		Finally
			If rdr IsNot Nothing Then rdr.Close()
			If Me.dac IsNot Nothing Then
				Me.dac.Dispose()
				Me.dac = Nothing
			End If
		End Try

	End Function

	''' <summary>
	''' Sends one procedure call per translation row flagged Edited, clearing and reusing the shared
	''' parameter collection each time. It keys the rows by MenuID, which after an add already holds
	''' the new key. The Edited filter stays on Translations afterwards.
	''' </summary>
	Private Sub SaveTranslations()

		Dim drvTranslation As DataRowView
		Dim colParameters As SqlParameterCollection

		stcCurrentWebMenu.Translations.RowFilter = "Edited <> 0"
		colParameters = dac.ParameterCollection

		For Each drvTranslation In stcCurrentWebMenu.Translations

			colParameters.Clear()
			colParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Edit
			colParameters.Add("@ParentID", SqlDbType.Int).Value = MenuID
			colParameters.Add("@TranslationID", SqlDbType.Int).Value = drvTranslation("ID")
			colParameters.Add("@Text", SqlDbType.NVarChar).Value = drvTranslation("Text")
			dac.Execute("tellera_CFG_WebMenu_Edit_Translations", colParameters)

		Next

		colParameters = Nothing
		drvTranslation = Nothing

	End Sub

	Public Overloads Overrides Function Delete(ByVal intWebMenuID As Integer) As Boolean

		Dim intRecordsAffected As Integer

		Me.dac = New Common.DataAccessComponent
		Dim colParameters As SqlClient.SqlParameterCollection = Me.dac.ParameterCollection

		Try
		' Negative IDs are refused; for example, -3 adds an error and stops here, while 0 or any
		' positive ID goes on to confirmation.
		Me.ErrorList.ErrorType = Common.Globals.ErrorList.Type.newError

		If intWebMenuID < 0 Then
			Me.ErrorList.Add("System Web App Menus cannot be deleted.")
		End If

		If Me.ErrorList.ErrorsExist Then
			Me.ErrorList.Show()
		Else

			If VerifyDelete(Me.Name) = True Then

				colParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
				colParameters.Add("@MenuID", SqlDbType.Int).Value = intWebMenuID

				intRecordsAffected = Me.dac.Execute(Me.StoredProcedure, colParameters)

				If intRecordsAffected = 0 Then
					Throw New Exception("Delete operation failed.", Variables.TELLERAException)
				End If

				colParameters = Nothing

				Delete = True

			End If

		End If
		Finally
			If Me.dac IsNot Nothing Then
				Me.dac.Dispose()
				Me.dac = Nothing
			End If
		End Try

	End Function

	''' <summary>
	''' This only acts when Columns is empty. It runs the view call just to capture the result
	''' schema, then closes the reader without reading any rows.
	''' </summary>
	Protected Overrides Sub SetColumns()

		Dim dtrReader As DataTableReader

		If Columns Is Nothing Then

			Dim dcoTELLERA As New Common.DataAccessComponent
			Dim colParameters As SqlClient.SqlParameterCollection = dcoTELLERA.ParameterCollection

			colParameters.Add("@EditType", SqlDbType.Int).Value = EditType.View
			colParameters.Add("@MenuID", SqlDbType.Int).Value = -9999

			dtrReader = dcoTELLERA.ExecuteReader(Me.StoredProcedure, colParameters)
			Me.Columns = dcoTELLERA.GetSchemaTable(Me.StoredProcedure, colParameters)

			dtrReader.Close()
			dcoTELLERA.Dispose()
			dcoTELLERA = Nothing
			colParameters = Nothing

		End If

	End Sub

	''' <summary>
	''' MenuText is length-checked and must be unique in tblWebMenu, with the item's own MenuID
	''' excluded from the duplicate search. Like View.Validated, it returns True only when no errors
	''' were collected.
	''' </summary>
	Public Overrides Function Validated() As Boolean

		MyBase.Validated()

		For Each datRow As DataRow In Me.Columns.Rows

			Select Case datRow("ColumnName").ToString
				Case "MenuText"
					ValidateFieldString(stcCurrentWebMenu.MenuText, "Menu Text", Not datRow("AllowDBNull"), datRow("ColumnSize"), Me.ErrorList)
					CheckForDuplicates("tblWebMenu", "MenuText", stcCurrentWebMenu.MenuText, "MenuID", stcCurrentWebMenu.MenuID, Me.ErrorList)
				Case "ParentID"
					' Parent and Link are checked only for IDs of 0 or above, so a negative ID
					' such as -2 skips both rules.
					If stcCurrentWebMenu.MenuID > -1 Then
						ValidateFieldComboBox(stcCurrentWebMenu.ParentID, "Parent", Me.ErrorList)
					End If
				Case "Link"
					If stcCurrentWebMenu.MenuID > -1 Then
						ValidateFieldString(stcCurrentWebMenu.Link, "Link", Not datRow("AllowDBNull"), datRow("ColumnSize"), Me.ErrorList)
					End If
			End Select

			SetSelectedField(datRow("ColumnName"))

		Next

		If Me.ErrorList.ErrorsExist Then
			Me.ErrorList.Show()
		Else
			Return True
		End If

	End Function

End Class

#End Region
