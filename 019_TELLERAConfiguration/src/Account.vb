' Loads, validates, saves and deletes one account record through StoredProcedure, with @EditType
' choosing Include, Add, Edit or Delete. Load reads the row and also keeps the procedure's schema
' in Columns, which Validated walks for each column's required flag and size. Save runs Validated
' first, then sends Add when ID is 0 and Edit otherwise, together with the ChangeCounter that Load
' read. Delete counts the rows that reference the account in four tables, and then either deletes
' it after confirmation or hands it to the reassign dialog.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

''' <summary>
''' An account (description and account code) that calculations, groups, resources and rooms
''' charge to. A delete of an account still in use opens frmDeleteReassign.
''' </summary>
Public Class Account
  Inherits TELLERA.Common.BaseObjects.TELLERAObject
  Private stcCurrentAccount As New stcAccount
  ''' <summary>
  ''' A new one is created at the start of Load, Save and Delete.
  ''' </summary>
  Private dac As DataAccessComponent

#Region " Public Property Procedures "

  Public Property Description() As [String]
    Get
      Return stcCurrentAccount.Description
    End Get
    Set(ByVal Value As [String])
      stcCurrentAccount.Description = Value
    End Set
  End Property

  Public Property AccountCode() As [String]
    Get
      Return stcCurrentAccount.AccountCode
    End Get
    Set(ByVal Value As [String])
      stcCurrentAccount.AccountCode = Value
    End Set
  End Property

#End Region

#Region " Constructor "

  Public Sub New()
    MyBase.New("Account", "tellera_CFG_Account_Edit")
    Active = True
  End Sub

#End Region

#Region " Public Methods "

  Public Overrides Sub Load(ByVal intAccountID As Integer)
    dac = New DataAccessComponent

    Dim prmParams As SqlClient.SqlParameterCollection = dac.ParameterCollection
    With prmParams
      .Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Include
      .Add("@ID", SqlDbType.Int).Value = intAccountID
      Dim dtr As DataTableReader = dac.ExecuteReader(StoredProcedure, prmParams)
      ' The schema is kept in Columns for Validated, which takes each field's required flag and
      ' maximum length from it.
      Columns = dac.GetSchemaTable(StoredProcedure, prmParams)
      ' When no row matches the ID, every field keeps its current value.
      If dtr.Read Then
        ID = CType(dtr.Item("ID"), Integer)
        stcCurrentAccount.Description = CType(dtr.Item("Description"), String)
        ' Account may be NULL in the table, so it becomes an empty string. The other columns are
        ' cast directly, so a NULL in them fails the cast.
        stcCurrentAccount.AccountCode = CStr(Functions.Nz(dtr.Item("Account"), String.Empty))
        DateAdded = CType(dtr.Item("DateAdded"), String)
        AddedBy = CType(dtr.Item("AddedBy"), String)
        DateChanged = CType(dtr.Item("DateChanged"), String)
        ChangedBy = CType(dtr.Item("ChangedBy"), String)
        Active = CType(dtr.Item("Active"), Boolean)
        ChangeCounter = CType(dtr.Item("ChangeCounter"), Integer)
      End If
      dtr.Close()
    End With

    dac.Dispose()
    dac = Nothing
  End Sub

  Public Overloads Overrides Function Save() As Boolean
    dac = New DataAccessComponent(True)
    Dim prmParams As SqlClient.SqlParameterCollection = dac.ParameterCollection
    With prmParams

      Dim intEditType As Integer
      Dim intSuccess As Integer

      ' Nothing is sent when validation fails. Validated has already shown the errors, and Save
      ' returns False.
      If Me.Validated Then

        ' An ID of 0 marks a record that has not been saved yet.
        If ID = 0 Then
          intEditType = Common.Constants.EditType.Add
        Else
          intEditType = Common.Constants.EditType.Edit
        End If

        .Add("@EditType", SqlDbType.Int).Value = intEditType
        .Add("@ID", SqlDbType.Int).Value = ID
        .Add("@Description", SqlDbType.NVarChar).Value = stcCurrentAccount.Description
        .Add("@Account", SqlDbType.NVarChar).Value = stcCurrentAccount.AccountCode
        .Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
        .Add("@Active", SqlDbType.Bit).Value = Active
        ' The ChangeCounter from Load goes back with the edit, and a zero Success reply is
        ' reported as another user's change.
        .Add("@ChangeCounter", SqlDbType.Int).Value = ChangeCounter

        Dim dtr As DataTableReader = dac.ExecuteReader(StoredProcedure, prmParams)

        If intEditType = Common.Constants.EditType.Add Then
          If dtr.Read Then
            ' On Add, the reply's NextCounter becomes the new ID. CInt(True) is -1, so a positive
            ' ID gives a nonzero intSuccess, and an ID of 0 or less gives 0.
            ID = CInt(dtr.Item("NextCounter"))
            dtr.Close()
            intSuccess = CInt(ID > 0)
          End If
        Else
          ' If the reply has no row, intSuccess stays 0 and the save is treated as failed.
          If dtr.Read Then
            intSuccess = dtr.Item("Success")
            dtr.Close()
          End If
        End If

        dac.Dispose()
        dac = Nothing
        dtr = Nothing

        If intSuccess = 0 Then
          ' Invalid is set before the throw, so the flag holds even though the exception ends the
          ' method.
          Invalid = True
          Throw New Exception("Changes could not be saved. Another user has made changes to this record.", TELLERAException)
        End If

        Return True
      End If

    End With
    Return False
  End Function

  ''' <summary>
  ''' An account that calculations, groups, resources or rooms still name is not deleted here:
  ''' frmDeleteReassign moves them to another account first.
  ''' </summary>
  Public Overrides Function Delete(ByVal intAccountID As Integer) As Boolean
    ' Each term counts the rows whose AccountID equals this ID. For example, 2 calculations and 1
    ' room give 3, which takes the reassign path.
    Dim intRelatedRecords As Integer = Functions.CheckForRecords("tblCalculation", "AccountID", CStr(intAccountID)) _
      + Functions.CheckForRecords("tblGroup", "AccountID", CStr(intAccountID)) _
      + Functions.CheckForRecords("tblResource", "AccountID", CStr(intAccountID)) _
      + Functions.CheckForRecords("tblRoom", "AccountID", CStr(intAccountID))

    If intRelatedRecords = 0 Then
      ' Declining the confirmation returns False without touching the database.
      If Not Messages.VerifyDelete(Name) Then
        Return False
      End If

      dac = New DataAccessComponent(True)
      Dim prmParams As SqlClient.SqlParameterCollection = dac.ParameterCollection
      prmParams.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Delete
      prmParams.Add("@ID", SqlDbType.Int).Value = intAccountID

      Dim intDeleted As Integer = dac.Execute(StoredProcedure, prmParams)
      dac.Dispose()
      dac = Nothing

      ' A result of 0 from Execute is treated as a failed delete.
      If intDeleted = 0 Then
        Throw New Exception("Delete operation failed.", TELLERAException)
      End If
      Return True
    Else
      Dim frmReassign As New frmDeleteReassign(frmDeleteReassign.ReassignType.Account, intAccountID)
      ' Any dialog result other than Cancel counts as handled, and True is returned.
      If frmReassign.ShowDialog(Common.DataAccessComponent.BaseForm) <> DialogResult.Cancel Then
        frmReassign.Dispose()
        Return True
      End If
      frmReassign.Dispose()
      Return False
    End If
  End Function

  Public Overrides Function Validated() As Boolean
    ' The base result is not used. Only ErrorList decides the outcome.
    MyBase.Validated()

    For Each valRow As DataRow In Me.Columns.Rows
      Select Case valRow("ColumnName").ToString
        Case "Description"
          ' Required is Not AllowDBNull and the maximum length is ColumnSize. For example, a
          ' non-nullable column of size 50 makes an empty or 51-character description an error.
          Functions.ValidateFieldString(stcCurrentAccount.Description, "Description", Not valRow("AllowDBNull"), CInt(valRow("ColumnSize")), ErrorList)
          ' Description must also be unique in tblAccount. The record's own ID is passed along
          ' with it.
          Functions.CheckForDuplicates("tblAccount", "Description", stcCurrentAccount.Description, "ID", ID, ErrorList)
        Case "Account"
          Functions.ValidateFieldString(stcCurrentAccount.AccountCode, "Account", Not valRow("AllowDBNull"), CInt(valRow("ColumnSize")), ErrorList)
      End Select
      ' This is called for every schema column, whether or not it is validated above.
      SetSelectedField(CType(valRow("ColumnName"), String))
    Next

    ' Errors collected from all columns are shown together in one list.
    If ErrorList.ErrorsExist Then
      ErrorList.Show()
      Return False
    Else
      Return True
    End If
  End Function

#End Region

#Region " Private Structures "

  Private Structure stcAccount
    Public Description As String
    Public AccountCode As String
  End Structure

#End Region

End Class
