' Loads and saves the translated descriptions that belong to one parent record of a given type.
' The parent type is fixed by the constructor. Load records the parent ID and keeps the
' procedure's rows as a DataView that callers can edit. Save then sends one update per row whose
' Edited column is nonzero, using the stored ParentID and ParentType.
Imports TELLERA.Common
Imports TELLERA.Common.Data
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Globals.Functions

Public Class DataTranslation

#Region "Public Properties"
	Public Property ParentID As Integer
	Public Property ParentType As Constants.TranslationParentType
	Public Property Translations As DataView
#End Region

#Region "Public Methods"
	Sub New(ByVal intParentType As Constants.TranslationParentType)
		Me.ParentType = intParentType
	End Sub

	Public Sub Load(ByVal intID As Integer)
		Dim dac As New DataAccessComponent
		Dim sqlParams As SqlClient.SqlParameterCollection = dac.ParameterCollection

		Me.ParentID = intID
		sqlParams.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Retrieve
		sqlParams.Add("@ParentID", SqlDbType.Int).Value = intID
		sqlParams.Add("@ParentTypeID", SqlDbType.Int).Value = Me.ParentType
		Translations = dac.Retrieve("tellera_CFG_DataTranslation_Edit", "Translation", sqlParams)

		dac.Dispose()
		dac = Nothing
		sqlParams = Nothing
	End Sub

	Public Function Save() As Boolean
		Dim dac As New DataAccessComponent
		Dim sqlParams As SqlClient.SqlParameterCollection = dac.ParameterCollection

		' The filter stays on the view after Save returns, so callers see only edited rows until
		' they reset it.
		Me.Translations.RowFilter = "Edited <> 0"
		For Each row As DataRowView In Me.Translations
			' A single parameter collection is reused, so each row starts with an empty one.
			sqlParams.Clear()
			sqlParams.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Update
			sqlParams.Add("@ParentID", SqlDbType.Int).Value = Me.ParentID
			sqlParams.Add("@ParentTypeID", SqlDbType.Int).Value = Me.ParentType
			sqlParams.Add("@TranslationID", SqlDbType.Int).Value = row("TranslationID")
			' Nz turns a null Description into an empty string. Empty descriptions send no
			' @Description parameter, and the procedure gets nothing for that field.
			If Nz(row("Description"), String.Empty) <> String.Empty Then
				sqlParams.Add("@Description", SqlDbType.NVarChar).Value = row("Description")
			End If
			dac.Execute("tellera_CFG_DataTranslation_Edit", sqlParams)
		Next

		dac.Dispose()
		dac = Nothing
		sqlParams = Nothing
		' True is returned whenever no exception occurs, whatever each Execute returns.
		Return True
	End Function
#End Region

End Class
