' Loads a subject record by ID through a stored procedure and saves only its primary academic unit
' back. Load fills the fields and the Columns schema that Validated walks, so Load has to run
' before Save. Save validates, then sends the ID, unit, current user name and ChangeCounter. A
' missing or zero Success result marks the object Invalid and raises an exception. Load and Save
' each create their own DataAccessComponent in the dac field and release it on their normal paths.
Option Explicit On 

Imports TELLERA.Common.BaseObjects

Public Class Subject
	Inherits TELLERAObject

	''' <summary>
	''' Lives only for one Load or Save call; each method creates it and sets it back to Nothing
	''' when done.
	''' </summary>
	Private dac As Common.DataAccessComponent

	Private _DomainID As Integer
	Public Property DomainID() As Integer
		Get
			Return _DomainID
		End Get
		Set(ByVal Value As Integer)
			_DomainID = Value
		End Set
	End Property

    Private _SubjectCode As String
    Public Property SubjectCode() As String
            Get
            Return _SubjectCode
        End Get
        Set(ByVal Value As String)
            _SubjectCode = Value
        End Set
    End Property

    Private _SubjectDescription As String
    Public Property SubjectDescription() As String
            Get
            Return _SubjectDescription
        End Get
        Set(ByVal Value As String)
            _SubjectDescription = Value
        End Set
    End Property

    Private _CampusCode As String
    Public Property CampusCode() As String
            Get
            Return _CampusCode
        End Get
        Set(ByVal Value As String)
            _CampusCode = Value
        End Set
    End Property

	Private _PrimaryAcademicUnitID As Integer
	Public Property PrimaryAcademicUnitID() As Integer
		Get
			Return _PrimaryAcademicUnitID
		End Get
		Set(ByVal Value As Integer)
			_PrimaryAcademicUnitID = Value
		End Set
	End Property

	''' <summary>
	''' Chains to the other constructor with a DomainID of 0.
	''' </summary>
	Public Sub New()
		Me.New(0)
	End Sub

	Public Sub New(ByVal intDomainID As Integer)
		MyBase.New(Common.Globals.Variables.TELLERASettings.SubjectTitleSingular, "tellera_CAM_Subject_Edit")
		DomainID = intDomainID
	End Sub

	Public Overrides Sub Load(ByVal intSubjectID As Integer)
		dac = New Common.DataAccessComponent
		Dim jParameters As SqlClient.SqlParameterCollection = dac.ParameterCollection

		jParameters.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Normal

		jParameters.Add("@ID", SqlDbType.Int).Value = intSubjectID
		' Set through the type name, so this is a shared setting that affects other
		' DataAccessComponent instances too, and it stays set after this method returns.
		Common.DataAccessComponent.PersistConnection = True
		Dim jReader As DataTableReader = dac.ExecuteReader(StoredProcedure, jParameters)

		' The schema is kept in Columns for Validated, which reads each row's ColumnName.
		Columns = dac.GetSchemaTable(StoredProcedure, jParameters)

		' If no row matches the ID, the fields keep their previous values.
		If jReader.Read() Then
            ID = CInt(jReader.Item("ID"))
            ' Nz turns a database null into an empty string for the three text columns. The
            ' integer and audit columns are cast directly, so a null there makes CInt or CStr
            ' throw.
            SubjectCode = CStr(Common.Globals.Functions.Nz(jReader.Item("SubjectCode"), String.Empty))
            SubjectDescription =  CStr(Common.Globals.Functions.Nz(jReader.Item("SubjectDescription"), String.Empty))
            CampusCode = CStr(Common.Globals.Functions.Nz(jReader.Item("CampusCode"), String.Empty))
            PrimaryAcademicUnitID = CInt(jReader.Item("PrimaryAcademicUnitID"))
            ' Dates are kept as text, formatted with the current user's short date-time pattern.
            DateAdded = Format(jReader.Item("DateAdded"), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            AddedBy = CStr(jReader.Item("AddedBy"))
            DateChanged = Format(jReader.Item("DateChanged"), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            ChangedBy = CStr(jReader.Item("ChangedBy"))
            ChangeCounter = CInt(jReader.Item("ChangeCounter"))
		End If
		jReader.Close()

		dac.Dispose()
		dac = Nothing
		jParameters = Nothing
	End Sub 'Load

	Public Overrides Function Save() As Boolean
		dac = New Common.DataAccessComponent
		Dim jParameters As SqlClient.SqlParameterCollection = dac.ParameterCollection
		Dim intEditType As Integer
		Dim intSuccess As Integer

		If Validated() Then
			' Update is the edit type used here, so the Success branch below is the one that runs.
			intEditType = Common.Constants.EditType.Update

			jParameters.Add("@EditType", SqlDbType.Int).Value = intEditType

			jParameters.Add("@ID", SqlDbType.Int).Value = ID

			jParameters.Add("@PrimaryAcademicUnitID", SqlDbType.Int).Value = PrimaryAcademicUnitID

			jParameters.Add("@User", SqlDbType.NVarChar).Value = Common.Globals.Variables.TELLERAUser.Name

			' The ChangeCounter read by Load is sent back; a Success of 0 is reported to the user
			' as another user's change.
			jParameters.Add("@ChangeCounter", SqlDbType.Int).Value = ChangeCounter

			Dim jReader As DataTableReader = dac.ExecuteReader(StoredProcedure, jParameters)

			If intEditType = Common.Constants.EditType.Add Then
                If jReader.Read() Then
                    ID = CInt(jReader.Item("NextCounter"))
                    jReader.Close()
                    intSuccess = CInt(ID > 0)
                End If
            Else
                If jReader.Read() Then
                    intSuccess = CInt(jReader.Item("Success"))
                    jReader.Close()
                End If
            End If

			' intSuccess starts at 0, so an empty result set counts as a failed save, just like an
			' explicit Success of 0.
			If intSuccess = 0 Then
				jReader.Close()
				dac.Dispose()
				dac = Nothing
				Invalid = True
                Throw New Exception("Changes could not be saved. Another user has made changes to this record.", Common.Globals.Variables.TELLERAException)
            End If

            dac.Dispose()
			dac = Nothing
			jParameters = Nothing
			Return True

		Else
			dac.Dispose()
			dac = Nothing
		End If

	End Function

	Public Overloads Overrides Function Delete(ByVal intID As Integer) As Boolean

	End Function 'Delete

	''' <summary>
	''' Runs the base checks, then passes PrimaryAcademicUnitID to the combo-box validator with
	''' ErrorList and calls SetSelectedField for every schema column. When errors exist it shows the
	''' list and falls through, so the function returns the Boolean default, False.
	''' </summary>
	Public Overrides Function Validated() As Boolean

		MyBase.Validated()

		Dim strColumnName As String

		For Each jRow As DataRow In Columns.Rows()

			strColumnName = jRow("ColumnName").ToString()

			Select Case strColumnName
				Case "PrimaryAcademicUnitID"
					Common.Globals.Functions.ValidateFieldComboBox(PrimaryAcademicUnitID, "Primary " & Common.Globals.Variables.TELLERASettings.AcademicUnitTitleSingular, ErrorList)
			End Select

			SetSelectedField(CStr(jRow("ColumnName")))

		Next

		If ErrorList.ErrorsExist Then
			ErrorList.Show()
		Else
			Return True
		End If

	End Function

End Class
